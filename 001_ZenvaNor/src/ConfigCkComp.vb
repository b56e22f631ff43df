Imports gCursorLib.gCursor
Imports Gnostice.PDFOne


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelCmdC As System.Windows.Forms.Panel
    Friend WithEvents ub11 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub14 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub15 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub13 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub12 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelAlinCOn As System.Windows.Forms.Panel
    Friend WithEvents ub16 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Picture6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Picture5 As System.Windows.Forms.PictureBox
    Friend WithEvents Picture4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PanelTcInv As System.Windows.Forms.Panel
    Friend WithEvents PanelTcNo As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PanelCompr As System.Windows.Forms.Panel
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents PanelTcVis As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ub9 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PanelB2 As System.Windows.Forms.Panel
    Friend WithEvents PanelB1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents lbMsj As System.Windows.Forms.Label
    Friend WithEvents ub17 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ub18 As Infragistics.Win.Misc.UltraButton

    ''' <summary>
    ''' A MySqlDataReader reads rows forward only and keeps its connection busy until it is closed.
    ''' MySqlConnector allows one open reader per connection, so another query on the same
    ''' connection must wait until this reader is closed.
    ''' </summary>
    Private rd As MySqlConnector.MySqlDataReader
    ''' <summary>
    ''' A class-level Dim is Private, so this field and the other Dim fields are reachable only from
    ''' this form's own code. This one holds Nothing until a control is stored in it.
    ''' </summary>
    Dim Source As Control

    Dim scrollDirection As Integer
    ''' <summary>
    ''' Because this is a Const, the value is fixed when the code is compiled. Its Integer type
    ''' matches the wMsg parameter of the SendMessage declaration below.
    ''' </summary>
    Private Const WM_SCROLL As Integer = 277
    ''' <summary>
    ''' Short limits these two fields to -32768 through 32767. Assigning a larger Integer raises an
    ''' OverflowException under Visual Basic's default overflow checking.
    ''' </summary>
    Dim LP As Short
    Dim TP As Short
    ''' <summary>
    ''' These Integer fields start at 0 and keep their values for the life of the form, so they
    ''' carry state from one event handler to the next.
    ''' </summary>
    Dim pmrT As Integer
    Dim pmrL As Integer
    Dim pmrR As Integer
    Dim pmrO As Integer
    Dim pmrB As Integer
    Dim Ln As Integer
    Dim Lm As Integer
    Dim Lz As Integer
    Dim lo As Integer
    Dim lq As Integer
    Dim lr As Integer
    Dim sizeN As Integer
    Dim ps As Integer
    ''' <summary>
    ''' SByte holds -128 through 127. Converting a value outside that range into it raises an
    ''' OverflowException.
    ''' </summary>
    Dim vx As SByte
    ''' <summary>
    ''' Boolean fields start as False and stay that way until some code sets them.
    ''' </summary>
    Dim flagas As Boolean
    Dim Flgg As Boolean
    Dim Flgh As Boolean
    Dim Flgi As Boolean
    Dim Flg2 As Boolean
    Dim PDir2 As Boolean
    Dim CkDatos As CkFileS
    Dim CkOComp As Boolean

    ''' <summary>
    ''' Declare binds this function to the SendMessageA export of user32, with strings marshaled as
    ''' ANSI. SendMessage delivers a message straight to a window's procedure and returns only after
    ''' that procedure has handled it, passing back its result.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Object) As Integer

End Class
