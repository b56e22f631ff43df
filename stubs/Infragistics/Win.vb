' A stand-in for the Infragistics.Win core types (Appearance, the shared enums, ValueList, UIElement),
' written from the callers in 001_ZenvaNor and 002_ConvertUtility. Appearance keeps every value the
' callers set; the controls of this assembly apply the plain ones (colours, font, alignment) on WinForms.

Namespace Infragistics.Win

    Public Enum Alpha
        [Default]
        Opaque
        Transparent
        UseAlphaLevel
    End Enum

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    ''' <summary>
    ''' This stub has only Default and Middle. Infragistics's VAlign also has Top and Bottom, so
    ''' those vertical alignments cannot be set here.
    ''' </summary>
    Public Enum VAlign
        [Default]
        Middle
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
        Container
        Form
        ForwardDiagonal
        CenterVertical
        WorkArea
        Item
        BackgroundBounds
        WithinControl
        Client
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Vertical
        Horizontal
        VerticalBump
        HorizontalBump
        VerticalArrowWide
        ForwardDiagonal
        BackwardDiagonal
        ForwardInvertedDiagonal
        Circular
        PlusDark
        GlossyVertical
        GlassTop
        GlassTop30P
        GlassTop37Bright
        GlassTop40Percent
        GlassTop50
        GlassTop50Bright
        GlassTop50Percent
        GlassTop75
        GlassLight75
        GlassBottom
        GlassTopBottom
        GlassAsReflection
        GlassVertical2
        GlassTopLeftToBottomRight2
    End Enum

    Public Enum BackHatchStyle
        [Default]
        None
        Horizontal
        DarkUpwardDiagonal
        DarkDownwardDiagonal
        ForwardDiagonal
        BackwardDiagonal
        WideUpwardDiagonal
        SmallCheckerBoard
        Weave
        Cross
        Divot
        Fill
        Plaid
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Button3D
        ButtonCapsule
        Flat
        FlatBorderless
        RoundedFlat
        Office2003Button
        Office2007RibbonButton
        Office2010Button
        Office2010CommandButton
        Office2010ToolbarButton
        OfficeXPButton
        OfficeXPToolbarButton
        VistaButton
        WindowsVista
        WindowsVistaButton
        WindowsXPButton
        WindowsXPCommandButton
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
        Dashed
        Etched
        InsetSoft
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        Standard
        Border
        FlatBorderless
        FlatThin
        Office2007
        OverlappedEdge
        ScenicRibbon
        UltraFlat
        WindowsVista
    End Enum

    ''' <summary>
    ''' Only Default and Stretched exist here. Infragistics's ImageBackgroundStyle also offers
    ''' Centered and Tiled.
    ''' </summary>
    Public Enum ImageBackgroundStyle
        [Default]
        Stretched
    End Enum

    ''' <summary>
    ''' Only Default and EllipsisCharacter exist here. Infragistics's TextTrimming has further
    ''' modes, such as trimming at a word or with a word ellipsis.
    ''' </summary>
    Public Enum TextTrimming
        [Default]
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
    End Enum

    ''' <summary>
    ''' Only Default and DropDownList exist here. Infragistics's DropDownStyle also has an editable
    ''' DropDown style.
    ''' </summary>
    Public Enum DropDownStyle
        [Default]
        DropDownList
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default]
        Office2013
    End Enum

    Public Enum ToolTipImage
        [Default]
        Info
    End Enum

    ''' <summary>The font part of an Appearance.</summary>
    Public Class FontData
        Private ReadOnly _owner As Appearance
        Private _bold As DefaultableBoolean
        Private _italic As DefaultableBoolean
        Private _name As String
        Private _size As Single

        Friend Sub New(owner As Appearance)
            _owner = owner
        End Sub

        Public Property Bold As DefaultableBoolean
            Get
                Return _bold
            End Get
            Set(value As DefaultableBoolean)
                _bold = value
                _owner.OnChanged("Font")
            End Set
        End Property

        Public Property BoldAsString As String
            Get
                Return _bold.ToString()
            End Get
            Set(value As String)
                Bold = ParseDefaultable(value)
            End Set
        End Property

        Public Property Italic As DefaultableBoolean
            Get
                Return _italic
            End Get
            Set(value As DefaultableBoolean)
                _italic = value
                _owner.OnChanged("Font")
            End Set
        End Property

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
                _owner.OnChanged("Font")
            End Set
        End Property

        Public Property SizeInPoints As Single
            Get
                Return _size
            End Get
            Set(value As Single)
                _size = value
                _owner.OnChanged("Font")
            End Set
        End Property

        Public Property Tag As Object

        Friend ReadOnly Property HasValues As Boolean
            Get
                Return _bold <> DefaultableBoolean.Default OrElse _italic <> DefaultableBoolean.Default OrElse
                    Not String.IsNullOrEmpty(_name) OrElse _size > 0
            End Get
        End Property

        ''' <summary>The font this FontData makes out of a base font (Nothing when it sets nothing).</summary>
        Friend Function MakeFont(baseFont As Font) As Font
            If Not HasValues OrElse baseFont Is Nothing Then Return Nothing
            Dim style As FontStyle = baseFont.Style
            If _bold = DefaultableBoolean.True Then style = style Or FontStyle.Bold
            If _bold = DefaultableBoolean.False Then style = style And Not FontStyle.Bold
            If _italic = DefaultableBoolean.True Then style = style Or FontStyle.Italic
            If _italic = DefaultableBoolean.False Then style = style And Not FontStyle.Italic
            Dim family As String = If(String.IsNullOrEmpty(_name), baseFont.FontFamily.Name, _name)
            Dim size As Single = If(_size > 0, _size, baseFont.SizeInPoints)
            Try
                Return New Font(family, size, style, GraphicsUnit.Point)
            Catch ex As ArgumentException
                Return New Font(baseFont.FontFamily, size, style, GraphicsUnit.Point)
            End Try
        End Function

        Private Shared Function ParseDefaultable(value As String) As DefaultableBoolean
            Dim result As DefaultableBoolean
            If [Enum].TryParse(value, True, result) Then Return result
            Return DefaultableBoolean.Default
        End Function
    End Class

    ''' <summary>Look values of an element: colours, gradient, font, image and text alignment.</summary>
    Public Class Appearance
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private _backColorDisabled As Color = Color.Empty
        Private _foreColorDisabled As Color = Color.Empty
        Private _textHAlign As HAlign
        Private _textVAlign As VAlign
        Private _image As Object
        Private _fontData As FontData

        ''' <summary>Raised with the name of the changed value, so an owning control can apply it.</summary>
        Friend Event Changed(sender As Appearance, what As String)

        Public Sub New()
            _fontData = New FontData(Me)
        End Sub

        Friend Sub OnChanged(what As String)
            RaiseEvent Changed(Me, what)
        End Sub

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                OnChanged("BackColor")
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                OnChanged("ForeColor")
            End Set
        End Property

        Public Property BackColorDisabled As Color
            Get
                Return _backColorDisabled
            End Get
            Set(value As Color)
                _backColorDisabled = value
                OnChanged("BackColor")
            End Set
        End Property

        Public Property ForeColorDisabled As Color
            Get
                Return _foreColorDisabled
            End Get
            Set(value As Color)
                _foreColorDisabled = value
                OnChanged("ForeColor")
            End Set
        End Property

        Public Property BackColor2 As Color
        Public Property BackColorDisabled2 As Color
        Public Property BackColorAlpha As Alpha
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3DBase As Color
        Public Property BorderAlpha As Alpha
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackHatchStyle As BackHatchStyle
        Public Property ThemedElementAlpha As Alpha

        Public ReadOnly Property FontData As FontData
            Get
                Return _fontData
            End Get
        End Property

        ''' <summary>An Image, or the key of an image in the owner's image list.</summary>
        Public Property Image As Object
            Get
                Return _image
            End Get
            Set(value As Object)
                _image = value
                OnChanged("Image")
            End Set
        End Property

        Public Property ImageHAlign As HAlign
        Public Property ImageBackgroundStyle As ImageBackgroundStyle

        Public Property TextHAlign As HAlign
            Get
                Return _textHAlign
            End Get
            Set(value As HAlign)
                _textHAlign = value
                OnChanged("TextHAlign")
            End Set
        End Property

        Public Property TextVAlign As VAlign
            Get
                Return _textVAlign
            End Get
            Set(value As VAlign)
                _textVAlign = value
                OnChanged("TextHAlign")
            End Set
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return _textHAlign.ToString()
            End Get
            Set(value As String)
                Dim result As HAlign
                If Not [Enum].TryParse(value, True, result) Then result = HAlign.Default
                TextHAlign = result
            End Set
        End Property

        Public Property TextVAlignAsString As String
            Get
                Return _textVAlign.ToString()
            End Get
            Set(value As String)
                Dim result As VAlign
                If Not [Enum].TryParse(value, True, result) Then result = VAlign.Default
                TextVAlign = result
            End Set
        End Property

        Public Property TextTrimming As TextTrimming
        Public Property Cursor As Cursor
        Public Property Tag As Object

        ''' <summary>The WinForms alignment for TextHAlign/TextVAlign (Nothing when neither is set).</summary>
        Friend Function ContentAlignment(fallback As ContentAlignment) As ContentAlignment
            If _textHAlign = HAlign.Default AndAlso _textVAlign = VAlign.Default Then Return fallback
            Dim col As Integer ' 0 left, 1 center, 2 right
            Select Case fallback
                Case Drawing.ContentAlignment.TopLeft, Drawing.ContentAlignment.MiddleLeft, Drawing.ContentAlignment.BottomLeft : col = 0
                Case Drawing.ContentAlignment.TopRight, Drawing.ContentAlignment.MiddleRight, Drawing.ContentAlignment.BottomRight : col = 2
                Case Else : col = 1
            End Select
            Dim row As Integer ' 0 top, 1 middle, 2 bottom
            Select Case fallback
                Case Drawing.ContentAlignment.TopLeft, Drawing.ContentAlignment.TopCenter, Drawing.ContentAlignment.TopRight : row = 0
                Case Drawing.ContentAlignment.BottomLeft, Drawing.ContentAlignment.BottomCenter, Drawing.ContentAlignment.BottomRight : row = 2
                Case Else : row = 1
            End Select
            Select Case _textHAlign
                Case HAlign.Left : col = 0
                Case HAlign.Center : col = 1
                Case HAlign.Right : col = 2
            End Select
            If _textVAlign = VAlign.Middle Then row = 1
            Dim table As ContentAlignment() = {
                Drawing.ContentAlignment.TopLeft, Drawing.ContentAlignment.TopCenter, Drawing.ContentAlignment.TopRight,
                Drawing.ContentAlignment.MiddleLeft, Drawing.ContentAlignment.MiddleCenter, Drawing.ContentAlignment.MiddleRight,
                Drawing.ContentAlignment.BottomLeft, Drawing.ContentAlignment.BottomCenter, Drawing.ContentAlignment.BottomRight}
            Return table(row * 3 + col)
        End Function

        ''' <summary>The WinForms horizontal alignment for TextHAlign.</summary>
        Friend Function HorizontalAlignment(fallback As HorizontalAlignment) As HorizontalAlignment
            Select Case _textHAlign
                Case HAlign.Left : Return System.Windows.Forms.HorizontalAlignment.Left
                Case HAlign.Center : Return System.Windows.Forms.HorizontalAlignment.Center
                Case HAlign.Right : Return System.Windows.Forms.HorizontalAlignment.Right
            End Select
            Return fallback
        End Function
    End Class

    ''' <summary>Paints the gradient of an Appearance (BackColor to BackColor2) over a rectangle.</summary>
    Friend Module AppearancePainter
        ''' <summary>True when the appearance has a gradient and it was painted.</summary>
        Public Function PaintGradient(g As Graphics, rect As Rectangle, app As Appearance) As Boolean
            If app Is Nothing OrElse app.BackColor.IsEmpty OrElse app.BackColor2.IsEmpty OrElse rect.Width <= 0 OrElse rect.Height <= 0 Then Return False
            Dim mode As Drawing2D.LinearGradientMode
            Select Case app.BackGradientStyle
                Case GradientStyle.Default, GradientStyle.None : Return False
                Case GradientStyle.Horizontal, GradientStyle.HorizontalBump : mode = Drawing2D.LinearGradientMode.Horizontal
                Case GradientStyle.ForwardDiagonal, GradientStyle.ForwardInvertedDiagonal : mode = Drawing2D.LinearGradientMode.ForwardDiagonal
                Case GradientStyle.BackwardDiagonal : mode = Drawing2D.LinearGradientMode.BackwardDiagonal
                ' Bump, glass, circular and every other style not matched above are painted as a
                ' plain two-colour vertical gradient here. Infragistics draws each of these styles
                ' with its own shape and highlights.
                Case Else : mode = Drawing2D.LinearGradientMode.Vertical
            End Select
            Using b As New Drawing2D.LinearGradientBrush(rect, app.BackColor, app.BackColor2, mode)
                g.FillRectangle(b, rect)
            End Using
            Return True
        End Function
    End Module

    ''' <summary>Applies the plain values of an Appearance (colours, font, cursor) to a control.</summary>
    Friend Class AppearanceBinder
        Private ReadOnly _control As Control
        Private _appearance As Appearance
        Private _baseFont As Font
        Private _appliedBack As Boolean
        Private _appliedFore As Boolean
        Private _appliedFont As Boolean
        Private _settingFont As Boolean

        ''' <summary>Called for TextHAlign changes and image changes; the control maps them itself.</summary>
        Public Event OtherChanged(what As String)

        Public Sub New(control As Control)
            _control = control
            AddHandler _control.EnabledChanged, Sub(s, e) ApplyColors()
            AddHandler _control.FontChanged, AddressOf OnControlFontChanged
        End Sub

        ''' <summary>A font set on the control itself becomes the base the appearance's font values go on.</summary>
        Private Sub OnControlFontChanged(sender As Object, e As EventArgs)
            If _settingFont OrElse Not _appliedFont Then Return
            _baseFont = _control.Font
            _appliedFont = False
            ApplyFont()
        End Sub

        Public ReadOnly Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then Attach(New Appearance())
                Return _appearance
            End Get
        End Property

        Public Sub Attach(value As Appearance)
            If value Is _appearance Then Return
            If _appearance IsNot Nothing Then RemoveHandler _appearance.Changed, AddressOf OnAppearanceChanged
            _appearance = value
            If _appearance Is Nothing Then _appearance = New Appearance()
            AddHandler _appearance.Changed, AddressOf OnAppearanceChanged
            ApplyAll()
        End Sub

        Public ReadOnly Property HasAppearance As Boolean
            Get
                Return _appearance IsNot Nothing
            End Get
        End Property

        Private Sub OnAppearanceChanged(sender As Appearance, what As String)
            Select Case what
                Case "BackColor", "ForeColor" : ApplyColors()
                Case "Font" : ApplyFont()
                Case Else : RaiseEvent OtherChanged(what)
            End Select
        End Sub

        Public Sub ApplyAll()
            ApplyColors()
            ApplyFont()
            If _appearance.Cursor IsNot Nothing Then _control.Cursor = _appearance.Cursor
            RaiseEvent OtherChanged("TextHAlign")
            RaiseEvent OtherChanged("Image")
        End Sub

        Private Sub ApplyColors()
            If _appearance Is Nothing Then Return
            Dim back As Color = _appearance.BackColor
            If Not _control.Enabled AndAlso Not _appearance.BackColorDisabled.IsEmpty Then back = _appearance.BackColorDisabled
            If Not back.IsEmpty Then
                SetBack(back)
                _appliedBack = True
            ElseIf _appliedBack Then
                SetBack(Color.Empty)
                _appliedBack = False
            End If
            Dim fore As Color = _appearance.ForeColor
            If Not _control.Enabled AndAlso Not _appearance.ForeColorDisabled.IsEmpty Then fore = _appearance.ForeColorDisabled
            If Not fore.IsEmpty Then
                _control.ForeColor = fore
                _appliedFore = True
            ElseIf _appliedFore Then
                _control.ForeColor = Color.Empty
                _appliedFore = False
            End If
        End Sub

        Private Sub SetBack(c As Color)
            Try
                _control.BackColor = c
            Catch ex As ArgumentException
                ' The control takes no transparent back colour: keep the opaque part.
                _control.BackColor = Color.FromArgb(255, c)
            End Try
        End Sub

        Private Sub ApplyFont()
            If _appearance Is Nothing Then Return
            If Not _appliedFont Then _baseFont = _control.Font
            Dim f As Font = _appearance.FontData.MakeFont(If(_baseFont, _control.Font))
            _settingFont = True
            Try
                If f IsNot Nothing Then
                    _control.Font = f
                    _appliedFont = True
                ElseIf _appliedFont Then
                    _control.Font = _baseFont
                    _appliedFont = False
                End If
            Finally
                _settingFont = False
            End Try
        End Sub
    End Class

    ''' <summary>A list of values for a drop-down.</summary>
    Public Class ValueList
        ''' <summary>
        ''' This stub keeps only the number given here and holds no entries. Infragistics's
        ''' ValueList carries its entries in ValueListItems.
        ''' </summary>
        Public Sub New(id As Integer)
            Me.Id = id
        End Sub

        Friend ReadOnly Property Id As Integer
    End Class

    ''' <summary>
    ''' An element of a control's surface: its rectangle and the objects it shows (its context, such as a row
    ''' or a cell). A control that lays out elements makes them and overrides ElementFromPoint.
    ''' </summary>
    Public Class UIElement
        Friend Sub New(parent As UIElement, rect As Rectangle, context As Object, selectableItem As Object)
            Me.Parent = parent
            Me.Rect = rect
            Me.Context = context
            Me.SelectableItem = selectableItem
        End Sub

        Friend Property Parent As UIElement
        Friend Property Rect As Rectangle
        Friend Property Context As Object

        ''' <summary>The item (a cell, say) a click on this element would select, or Nothing.</summary>
        Public Property SelectableItem As Object

        ''' <summary>The element under the point (in the control's co-ordinates), or Nothing.</summary>
        Public Overridable Function ElementFromPoint(point As Point) As UIElement
            If Rect.Contains(point) Then Return Me
            Return Nothing
        End Function

        ''' <summary>The nearest context object of the given type, from this element up through its parents.</summary>
        Public Function GetContext(type As Type) As Object
            Dim el As UIElement = Me
            While el IsNot Nothing
                If el.Context IsNot Nothing AndAlso type.IsInstanceOfType(el.Context) Then Return el.Context
                If el.SelectableItem IsNot Nothing AndAlso type.IsInstanceOfType(el.SelectableItem) Then Return el.SelectableItem
                el = el.Parent
            End While
            Return Nothing
        End Function
    End Class

    Public Class UIElementEventArgs
        Inherits EventArgs

        Friend Sub New(element As UIElement)
            Me.Element = element
        End Sub

        Public ReadOnly Property Element As UIElement
    End Class

End Namespace
