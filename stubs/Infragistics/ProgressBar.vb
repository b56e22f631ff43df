' A stand-in for Infragistics.Win.UltraWinProgressBar (UltraProgressBar), written from the callers in
' 001_ZenvaNor and 002_ConvertUtility: a WinForms control that draws the bar and its text itself.

Namespace Infragistics.Win.UltraWinProgressBar

    Public Enum ProgressBarStyle
        [Default]
        Continuous
    End Enum

    ''' <summary>
    ''' A progress bar from Minimum to Maximum. Text is drawn over the bar; "[Formatted]" in it stands for
    ''' the percentage done.
    ''' </summary>
    Public Class UltraProgressBar
        Inherits Control

        Private ReadOnly _binder As AppearanceBinder
        Private _fill As Appearance
        Private _minimum As Integer = 0
        Private _maximum As Integer = 100
        Private _value As Integer = 0
        Private _step As Integer = 10
        Private _borderStyle As UIElementBorderStyle

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            SetStyle(ControlStyles.Selectable, False)
            _binder = New AppearanceBinder(Me)
            AddHandler _binder.OtherChanged, Sub(what) Invalidate()
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
                Invalidate()
            End Set
        End Property

        ''' <summary>The look of the filled part of the bar.</summary>
        Public Property FillAppearance As Appearance
            Get
                If _fill Is Nothing Then _fill = New Appearance()
                Return _fill
            End Get
            Set(value As Appearance)
                _fill = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Style is only stored in this stub, and OnPaint never reads it, so the bar is always
        ''' drawn as one continuous fill. The Infragistics control uses Style to choose how the bar
        ''' is drawn, including in segments.
        ''' </summary>
        Public Property Style As ProgressBarStyle

        Public Property BorderStyle As UIElementBorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(value As Integer)
                _minimum = value
                If _maximum < value Then _maximum = value
                Me.Value = _value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                If _minimum > value Then _minimum = value
                Me.Value = _value
            End Set
        End Property

        ''' <summary>The position of the bar, kept within Minimum..Maximum.</summary>
        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                value = Math.Max(_minimum, Math.Min(_maximum, value))
                If value = _value Then Return
                _value = value
                Invalidate()
                Update()
            End Set
        End Property

        Public Property [Step] As Integer
            Get
                Return _step
            End Get
            Set(value As Integer)
                _step = value
            End Set
        End Property

        ''' <summary>Moves the bar on by Step.</summary>
        Public Sub PerformStep()
            Value = _value + _step
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Private ReadOnly Property Percent As Integer
            Get
                If _maximum = _minimum Then Return 0
                Return CInt(Math.Floor(100.0 * (_value - _minimum) / (_maximum - _minimum)))
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim back As Color = BackColor
            g.Clear(back)
            Dim inner As Rectangle = ClientRectangle
            If _borderStyle <> UIElementBorderStyle.None Then inner.Inflate(-1, -1)
            Dim fillColor As Color = If(_fill IsNot Nothing AndAlso Not _fill.BackColor.IsEmpty, _fill.BackColor, SystemColors.Highlight)
            If _maximum > _minimum AndAlso inner.Width > 0 Then
                Dim w As Integer = CInt(inner.Width * CDbl(_value - _minimum) / (_maximum - _minimum))
                If w > 0 Then
                    Using b As New SolidBrush(fillColor)
                        g.FillRectangle(b, New Rectangle(inner.X, inner.Y, w, inner.Height))
                    End Using
                End If
            End If
            If _borderStyle <> UIElementBorderStyle.None Then
                ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
            Dim shown As String = If(Text, "").Replace("[Formatted]", Percent.ToString() & "%")
            If shown <> "" Then
                Dim fore As Color = ForeColor
                If _fill IsNot Nothing AndAlso Not _fill.ForeColor.IsEmpty AndAlso Percent >= 50 Then fore = _fill.ForeColor
                TextRenderer.DrawText(g, shown, Font, inner, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
        End Sub
    End Class

End Namespace
