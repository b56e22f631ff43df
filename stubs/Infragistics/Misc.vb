' A stand-in for the Infragistics.Win.Misc controls (UltraButton, UltraGroupBox, UltraPanel, UltraLabel,
' UltraGridBagLayoutPanel), written from the callers in 001_ZenvaNor and 002_ConvertUtility.
' Each is a plain WinForms control underneath; Appearance values are kept and the plain ones applied.

Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxBorderStyle
        [Default]
        Rectangular3D
        RectangularDouble
        RectangularRaised
        ThinRaisedBorder
        Etched
        RoundedRectangle
        ApplicationItem
        File
    End Enum

    Public Enum GroupBoxCaptionAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    ''' <summary>A push button; Appearance is its normal look, HotTrackAppearance the look under the mouse.</summary>
    Public Class UltraButton
        Inherits Button

        Private ReadOnly _binder As AppearanceBinder
        Private _hotTrack As Appearance
        Private _pressed As Appearance
        Private _hot As Boolean
        Private _down As Boolean
        Private _stateShown As Boolean
        Private _acceptsFocus As Boolean = True
        Private _imageSize As Size = Size.Empty
        Private _wrapText As Boolean = True

        Public Sub New()
            _binder = New AppearanceBinder(Me)
            AddHandler _binder.OtherChanged, AddressOf OnAppearanceOther
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
            End Set
        End Property

        Public Property HotTrackAppearance As Appearance
            Get
                If _hotTrack Is Nothing Then _hotTrack = New Appearance()
                Return _hotTrack
            End Get
            Set(value As Appearance)
                _hotTrack = value
            End Set
        End Property

        Public Property PressedAppearance As Appearance
            Get
                If _pressed Is Nothing Then _pressed = New Appearance()
                Return _pressed
            End Get
            Set(value As Appearance)
                _pressed = value
            End Set
        End Property

        ''' <summary>
        ''' ButtonStyle, UseFlatMode, UseOsThemes and ShowOutline are only stored in this stub and
        ''' nothing here reads them, so they never change how the button is drawn. In Infragistics,
        ''' these choose the button's rendering.
        ''' </summary>
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ShowFocusRect As Boolean = True
        Public Property ShowOutline As Boolean = True

        Public Property WrapText As Boolean
            Get
                Return _wrapText
            End Get
            Set(value As Boolean)
                _wrapText = value
                Invalidate()
            End Set
        End Property

        ''' <summary>False makes the button unreachable by keyboard focus (a click still works).</summary>
        Public Property AcceptsFocus As Boolean
            Get
                Return _acceptsFocus
            End Get
            Set(value As Boolean)
                _acceptsFocus = value
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        ''' <summary>The size the Appearance image is drawn at.</summary>
        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                ApplyImage()
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return ShowFocusRect AndAlso MyBase.ShowFocusCues
            End Get
        End Property

        Private Sub OnAppearanceOther(what As String)
            Select Case what
                Case "TextHAlign" : TextAlign = Appearance.ContentAlignment(TextAlign)
                Case "Image" : ApplyImage()
            End Select
        End Sub

        Private Sub ApplyImage()
            If Not _binder.HasAppearance Then Return
            Dim img As Image = TryCast(Appearance.Image, Image)
            If img Is Nothing Then
                Image = Nothing
                Return
            End If
            If Not _imageSize.IsEmpty AndAlso img.Size <> _imageSize Then img = New Bitmap(img, _imageSize)
            Image = img
            Select Case Appearance.ImageHAlign
                Case HAlign.Left : ImageAlign = ContentAlignment.MiddleLeft
                Case HAlign.Right : ImageAlign = ContentAlignment.MiddleRight
                Case HAlign.Center : ImageAlign = ContentAlignment.MiddleCenter
                Case Else : ImageAlign = ContentAlignment.MiddleLeft
            End Select
            If Not String.IsNullOrEmpty(Text) Then TextImageRelation = If(Appearance.ImageHAlign = HAlign.Center, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
        End Sub

        ''' <summary>The appearance the button shows now: pressed, hot-tracked or normal.</summary>
        Private Sub ShowState()
            Dim look As Appearance = Nothing
            If _down AndAlso _pressed IsNot Nothing Then look = _pressed
            If look Is Nothing AndAlso (_hot OrElse _down) AndAlso _hotTrack IsNot Nothing Then look = _hotTrack
            Dim back As Color = If(look IsNot Nothing, look.BackColor, Color.Empty)
            Dim fore As Color = If(look IsNot Nothing, look.ForeColor, Color.Empty)
            If back.IsEmpty Then back = If(_binder.HasAppearance, Appearance.BackColor, Color.Empty)
            If fore.IsEmpty Then fore = If(_binder.HasAppearance, Appearance.ForeColor, Color.Empty)
            If Not back.IsEmpty OrElse look IsNot Nothing OrElse _stateShown Then
                Try
                    BackColor = back
                Catch ex As ArgumentException
                    BackColor = Color.FromArgb(255, back)
                End Try
            End If
            If Not fore.IsEmpty OrElse look IsNot Nothing OrElse _stateShown Then ForeColor = fore
            _stateShown = look IsNot Nothing
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            _hot = True
            If _hotTrack IsNot Nothing Then ShowState()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            _hot = False
            _down = False
            If _hotTrack IsNot Nothing OrElse _pressed IsNot Nothing Then ShowState()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            _down = True
            If _pressed IsNot Nothing Then ShowState()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _down = False
            If _pressed IsNot Nothing Then ShowState()
            MyBase.OnMouseUp(e)
        End Sub
    End Class

    ''' <summary>A group box with a caption; children go in Controls.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly _binder As AppearanceBinder
        Private _header As Appearance
        Private _content As Appearance
        Private _captionAlignment As GroupBoxCaptionAlignment

        Public Sub New()
            _binder = New AppearanceBinder(Me)
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
            End Set
        End Property

        Public Property HeaderAppearance As Appearance
            Get
                If _header Is Nothing Then _header = New Appearance()
                Return _header
            End Get
            Set(value As Appearance)
                _header = value
                Invalidate()
            End Set
        End Property

        Public Property ContentAreaAppearance As Appearance
            Get
                If _content Is Nothing Then _content = New Appearance()
                Return _content
            End Get
            Set(value As Appearance)
                _content = value
                If value IsNot Nothing AndAlso Not value.BackColor.IsEmpty AndAlso (Not _binder.HasAppearance OrElse Appearance.BackColor.IsEmpty) Then
                    Try
                        BackColor = value.BackColor
                    Catch ex As ArgumentException
                    End Try
                End If
            End Set
        End Property

        ''' <summary>
        ''' Only stored in this stub and never read by OnPaint, which draws either the base GroupBox
        ''' frame or a plain solid frame. In Infragistics, this value chooses the group box's border
        ''' drawing.
        ''' </summary>
        Public Property BorderStyle As GroupBoxBorderStyle

        Public Property CaptionAlignment As GroupBoxCaptionAlignment
            Get
                Return _captionAlignment
            End Get
            Set(value As GroupBoxCaptionAlignment)
                _captionAlignment = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _captionAlignment <> GroupBoxCaptionAlignment.Center AndAlso _captionAlignment <> GroupBoxCaptionAlignment.Far AndAlso
               (_header Is Nothing OrElse _header.ForeColor.IsEmpty) Then
                MyBase.OnPaint(e)
                Return
            End If
            ' Draw the frame and the caption at the asked place, in the header's colour.
            Dim capFont As Font = If(_header IsNot Nothing, _header.FontData.MakeFont(Font), Nothing)
            If capFont Is Nothing Then capFont = Font
            Dim textSize As Size = TextRenderer.MeasureText(e.Graphics, Text, capFont)
            Dim top As Integer = textSize.Height \ 2
            Dim frame As New Rectangle(0, top, Width - 1, Height - top - 1)
            ControlPaint.DrawBorder(e.Graphics, frame, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            If Not String.IsNullOrEmpty(Text) Then
                Dim x As Integer = 8
                If _captionAlignment = GroupBoxCaptionAlignment.Center Then x = (Width - textSize.Width) \ 2
                If _captionAlignment = GroupBoxCaptionAlignment.Far Then x = Width - textSize.Width - 8
                Dim capRect As New Rectangle(Math.Max(0, x), 0, textSize.Width, textSize.Height)
                Using b As New SolidBrush(BackColor)
                    e.Graphics.FillRectangle(b, capRect)
                End Using
                Dim fore As Color = If(_header IsNot Nothing AndAlso Not _header.ForeColor.IsEmpty, _header.ForeColor, ForeColor)
                If Not Enabled Then fore = SystemColors.GrayText
                TextRenderer.DrawText(e.Graphics, Text, capFont, capRect, fore)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel whose children live in ClientArea, a child panel that fills it.</summary>
    Public Class UltraPanel
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _binder As AppearanceBinder
        Private ReadOnly _clientArea As Panel
        Private _borderStyle As UIElementBorderStyle

        Public Sub New()
            _binder = New AppearanceBinder(Me)
            _clientArea = New Panel() With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent}
            Controls.Add(_clientArea)
            ' The client area covers the panel, so its mouse and click events are the panel's.
            AddHandler _clientArea.MouseEnter, Sub(s, e) OnMouseEnter(e)
            AddHandler _clientArea.MouseLeave, Sub(s, e) OnMouseLeave(e)
            AddHandler _clientArea.Click, Sub(s, e) OnClick(e)
        End Sub

        Public ReadOnly Property ClientArea As Panel
            Get
                Return _clientArea
            End Get
        End Property

        Public Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If Not _binder.HasAppearance OrElse Not AppearancePainter.PaintGradient(e.Graphics, ClientRectangle, Appearance) Then MyBase.OnPaintBackground(e)
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            Invalidate(True)
        End Sub

        Public Shadows Property BorderStyle As UIElementBorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As UIElementBorderStyle)
                _borderStyle = value
                Select Case value
                    Case UIElementBorderStyle.Default, UIElementBorderStyle.None
                        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None
                    Case UIElementBorderStyle.Etched, UIElementBorderStyle.InsetSoft
                        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                    Case Else
                        MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                End Select
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A label with inner and outer border styles.</summary>
    Public Class UltraLabel
        Inherits Label

        Private ReadOnly _binder As AppearanceBinder
        Private _inner As UIElementBorderStyle
        Private _outer As UIElementBorderStyle

        Public Sub New()
            _binder = New AppearanceBinder(Me)
            AddHandler _binder.OtherChanged, AddressOf OnAppearanceOther
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
            End Set
        End Property

        Public Property BorderStyleInner As UIElementBorderStyle
            Get
                Return _inner
            End Get
            Set(value As UIElementBorderStyle)
                _inner = value
                ShowBorder()
            End Set
        End Property

        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return _outer
            End Get
            Set(value As UIElementBorderStyle)
                _outer = value
                ShowBorder()
            End Set
        End Property

        Public Property ImageTransparentColor As Color
        ''' <summary>
        ''' Only stored in this stub, since nothing here applies application styling. In
        ''' Infragistics, False makes the label ignore the application's style library.
        ''' </summary>
        Public Property UseAppStyling As Boolean = True

        Private Sub ShowBorder()
            ' Only one WinForms border is shown in this stub: the outer style, unless it is
            ' Default or None, in which case the inner style. Infragistics draws the inner and
            ' outer borders separately.
            Dim shown As UIElementBorderStyle = If(_outer <> UIElementBorderStyle.Default AndAlso _outer <> UIElementBorderStyle.None, _outer, _inner)
            Select Case shown
                Case UIElementBorderStyle.Default, UIElementBorderStyle.None
                    BorderStyle = System.Windows.Forms.BorderStyle.None
                Case UIElementBorderStyle.Etched, UIElementBorderStyle.InsetSoft
                    BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Case Else
                    BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            End Select
        End Sub

        Private Sub OnAppearanceOther(what As String)
            Select Case what
                Case "TextHAlign" : TextAlign = Appearance.ContentAlignment(TextAlign)
                Case "Image"
                    Dim img As Image = TryCast(Appearance.Image, Image)
                    If img IsNot Nothing AndAlso Not ImageTransparentColor.IsEmpty Then
                        Dim bmp As New Bitmap(img)
                        bmp.MakeTransparent(ImageTransparentColor)
                        img = bmp
                    End If
                    Image = img
            End Select
        End Sub
    End Class

    ''' <summary>A panel that holds child controls laid out by the designer.</summary>
    Public Class UltraGridBagLayoutPanel
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' BeginInit and EndInit do nothing, and this stub does no grid-bag layout, so children
        ''' keep the bounds the designer code gives them. The Infragistics panel places children by
        ''' their grid-bag constraints.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
