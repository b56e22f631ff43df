' Stand-in for the LarcomAndYoung.Windows.Forms.ReSize component, written from the program's callers
' (the forms' designers, their Enabled/HostContainer switches and ConfigCkComp's PreResize handler).
' While Enabled, a resize of the host container scales every named control's bounds and font in
' proportion to InitialHostContainerWidth/Height (the client size the form was designed at), raising
' PreResize for each control first so the form can change the new values or leave the control alone.
Imports System.ComponentModel

Namespace Global.LarcomAndYoung.Windows.Forms

    Public Class ReSize
        Inherits Component

        Private Class Original
            Public Bounds As RectangleF
            Public FontSize As Single
        End Class

        Private _host As Control
        Private _enabled As Boolean = True
        Private ReadOnly _originals As New Dictionary(Of Control, Original)
        Private _scaleX As Double = 1
        Private _scaleY As Double = 1
        Private _busy As Boolean

        Public Event PreResize(ControlName As String, ControlType As String, ByRef NewTop As Integer, ByRef NewLeft As Integer, ByRef NewWidth As Integer, ByRef NewHeight As Integer, ByRef NewFontSize As Single, ByRef IgnoreControl As Boolean, CurrentControl As Control)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property About As String
        Public Property Tag As Object
        Public Property AutoCenterFormOnLoad As Boolean
        Public Property InitialHostContainerWidth As Double
        Public Property InitialHostContainerHeight As Double

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
            End Set
        End Property

        Public Property HostContainer As Control
            Get
                Return _host
            End Get
            Set(value As Control)
                If value Is _host Then Return
                If _host IsNot Nothing Then
                    RemoveHandler _host.Resize, AddressOf Host_Resize
                    RemoveHandler _host.HandleCreated, AddressOf Host_HandleCreated
                    If TypeOf _host Is Form Then RemoveHandler DirectCast(_host, Form).Load, AddressOf Host_Load
                End If
                _host = value
                _originals.Clear()
                _scaleX = 1
                _scaleY = 1
                If _host IsNot Nothing Then
                    AddHandler _host.Resize, AddressOf Host_Resize
                    AddHandler _host.HandleCreated, AddressOf Host_HandleCreated
                    If TypeOf _host Is Form Then AddHandler DirectCast(_host, Form).Load, AddressOf Host_Load
                End If
            End Set
        End Property

        ' The controls are recorded as soon as the host has a window, before any resize of the
        ' running form moves them, so their designed places are known.
        Private Sub Host_HandleCreated(sender As Object, e As EventArgs)
            CurrentScale(_scaleX, _scaleY)
            Record(_host)
        End Sub

        Private Sub Host_Load(sender As Object, e As EventArgs)
            If Not AutoCenterFormOnLoad Then Return
            Dim f As Form = DirectCast(_host, Form)
            Dim area As Rectangle
            If f.IsMdiChild AndAlso f.MdiParent IsNot Nothing Then
                Dim client As MdiClient = f.MdiParent.Controls.OfType(Of MdiClient)().FirstOrDefault()
                area = If(client IsNot Nothing, client.ClientRectangle, f.MdiParent.ClientRectangle)
            Else
                area = Screen.FromControl(f).WorkingArea
            End If
            f.Location = New Point(area.Left + Math.Max(0, (area.Width - f.Width) \ 2), area.Top + Math.Max(0, (area.Height - f.Height) \ 2))
        End Sub

        Private Sub Host_Resize(sender As Object, e As EventArgs)
            ' Nothing is done before the host has a window: until then the form is still being
            ' built (and scaled to its font), and its controls are recorded when the window is made.
            If Not _enabled OrElse _busy OrElse _host Is Nothing OrElse Not _host.IsHandleCreated Then Return
            If TypeOf _host Is Form AndAlso DirectCast(_host, Form).WindowState = FormWindowState.Minimized Then Return
            If _host.ClientSize.Width <= 0 OrElse _host.ClientSize.Height <= 0 Then Return
            _busy = True
            Try
                Record(_host)
                Dim fx, fy As Double
                CurrentScale(fx, fy)
                _scaleX = fx
                _scaleY = fy
                _host.SuspendLayout()
                Try
                    ScaleChildren(_host, fx, fy)
                Finally
                    _host.ResumeLayout()
                End Try
            Finally
                _busy = False
            End Try
        End Sub

        ' The host's client size over the designed one; 1 when no designed size was given.
        Private Sub CurrentScale(ByRef fx As Double, ByRef fy As Double)
            fx = 1
            fy = 1
            If _host Is Nothing Then Return
            If InitialHostContainerWidth > 0 Then fx = _host.ClientSize.Width / InitialHostContainerWidth
            If InitialHostContainerHeight > 0 Then fy = _host.ClientSize.Height / InitialHostContainerHeight
        End Sub

        ' Stores the designed bounds and font size of each named control not yet seen, taking out
        ' the scale the host has at the time.
        Private Sub Record(parent As Control)
            For Each c As Control In parent.Controls
                If String.IsNullOrEmpty(c.Name) Then Continue For
                If Not _originals.ContainsKey(c) Then
                    _originals(c) = New Original With {
                        .Bounds = New RectangleF(CSng(c.Left / _scaleX), CSng(c.Top / _scaleY), CSng(c.Width / _scaleX), CSng(c.Height / _scaleY)),
                        .FontSize = CSng(c.Font.Size / Math.Min(_scaleX, _scaleY))}
                    AddHandler c.Disposed, AddressOf Control_Disposed
                End If
                Record(c)
            Next
        End Sub

        Private Sub Control_Disposed(sender As Object, e As EventArgs)
            _originals.Remove(DirectCast(sender, Control))
        End Sub

        Private Sub ScaleChildren(parent As Control, fx As Double, fy As Double)
            For Each c As Control In parent.Controls
                Dim o As Original = Nothing
                If Not _originals.TryGetValue(c, o) Then Continue For
                Dim newTop As Integer = CInt(Math.Round(o.Bounds.Top * fy))
                Dim newLeft As Integer = CInt(Math.Round(o.Bounds.Left * fx))
                Dim newWidth As Integer = CInt(Math.Round(o.Bounds.Width * fx))
                Dim newHeight As Integer = CInt(Math.Round(o.Bounds.Height * fy))
                Dim newFontSize As Single = CSng(o.FontSize * Math.Min(fx, fy))
                Dim ignore As Boolean = False
                RaiseEvent PreResize(c.Name, c.GetType().Name, newTop, newLeft, newWidth, newHeight, newFontSize, ignore, c)
                If ignore Then Continue For
                ' Tab pages and split panels are placed by their owner; docked controls by the dock.
                If Not (TypeOf c Is TabPage OrElse TypeOf c Is SplitterPanel OrElse c.Dock = DockStyle.Fill) Then
                    c.SetBounds(newLeft, newTop, Math.Max(0, newWidth), Math.Max(0, newHeight))
                End If
                If newFontSize > 0 AndAlso Math.Abs(c.Font.Size - newFontSize) > 0.01 Then
                    c.Font = New Font(c.Font.FontFamily, newFontSize, c.Font.Style, c.Font.Unit)
                End If
                If c.Controls.Count > 0 Then
                    c.SuspendLayout()
                    Try
                        ScaleChildren(c, fx, fy)
                    Finally
                        c.ResumeLayout()
                    End Try
                End If
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then HostContainer = Nothing
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
