' A stand-in for the Infragistics.Win.UltraWinEditors and UltraWinMaskedEdit types (the numeric, currency,
' text and combo editors, the radio button and the mask enums), written from the callers in
' 001_ZenvaNor and 002_ConvertUtility. The editors are WinForms TextBox/ComboBox/RadioButton controls.

Imports System.ComponentModel
Imports System.Globalization

Namespace Infragistics.Win.UltraWinMaskedEdit

    Public Enum MaskMode
        [Default]
        IncludeLiterals
        NoPromptOnEditInclude
    End Enum

    Public Enum MaskedEditTabNavigation
        [Default]
        NextControl
        Field
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Enum NumericType
        [Integer]
        [Double]
    End Enum

    ''' <summary>The editing part of an editor control (reached through its Editor property).</summary>
    Public Class EmbeddedEditor
        Private ReadOnly _box As TextBoxBase

        Friend Sub New(box As TextBoxBase)
            _box = box
        End Sub

        ''' <summary>Selects all the text of the editor.</summary>
        Public Sub SelectAll()
            _box.SelectAll()
        End Sub
    End Class

    ''' <summary>
    ''' A text box that edits a number. Value is an Integer or a Double (NumericType); MaskInput such as
    ''' "-nnnnnnnnn.nn" gives the decimals shown and whether a minus may be typed. Value may be set from
    ''' a number or from a formatted string ("1,234.56").
    ''' </summary>
    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Private ReadOnly _binder As AppearanceBinder
        Private ReadOnly _editor As EmbeddedEditor
        Private _numericType As NumericType = NumericType.Integer
        Private _maskInput As String = ""
        Private _lastValue As Object
        Private _settingText As Boolean
        Private _initializing As Boolean
        Friend IsCurrency As Boolean

        Public Sub New()
            _binder = New AppearanceBinder(Me)
            AddHandler _binder.OtherChanged, Sub(what) If what = "TextHAlign" Then TextAlign = Appearance.HorizontalAlignment(TextAlign)
            _editor = New EmbeddedEditor(Me)
            ShowValue(0)
            _lastValue = Value
        End Sub

        Public Event ValueChanged As EventHandler

        Public Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
            End Set
        End Property

        Public ReadOnly Property Editor As EmbeddedEditor
            Get
                Return _editor
            End Get
        End Property

        Public Property NumericType As NumericType
            Get
                Return _numericType
            End Get
            Set(value As NumericType)
                Dim current As Object = Me.Value
                _numericType = value
                ShowValue(current)
            End Set
        End Property

        ''' <summary>n = a digit, "." = the decimal point, a leading "-" lets the number be negative.</summary>
        Public Property MaskInput As String
            Get
                Return _maskInput
            End Get
            Set(value As String)
                Dim current As Object = Me.Value
                _maskInput = If(value, "")
                ShowValue(current)
            End Set
        End Property

        ''' <summary>
        ''' MaskDisplayMode, PromptChar for display, DisplayStyle, SpinIncrement, AlwaysInEditMode
        ''' and TabNavigation are only stored and change nothing in this stub. In the Infragistics
        ''' editor they affect how the mask is shown, spinning and tabbing.
        ''' </summary>
        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property PromptChar As Char = " "c
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property SpinIncrement As Object
        ''' <summary>
        ''' MinValue here only decides whether a minus may be typed, and no smaller Value is
        ''' refused. The Infragistics editor keeps Value at or above MinValue.
        ''' </summary>
        Public Property MinValue As Object
        Public Property AlwaysInEditMode As Boolean
        Public Property TabNavigation As UltraWinMaskedEdit.MaskedEditTabNavigation

        ''' <summary>
        ''' Digits after the decimal point: from MaskInput; 0 for Integer, 2 for currency. A Double without
        ''' a mask keeps all its digits (-1) and shows at least two.
        ''' </summary>
        Private ReadOnly Property Decimals As Integer
            Get
                If _numericType = NumericType.Integer AndAlso Not IsCurrency Then Return 0
                Dim dot As Integer = _maskInput.IndexOf("."c)
                If dot >= 0 Then Return _maskInput.Length - dot - 1
                If _maskInput.Length > 0 Then Return 0
                Return If(IsCurrency, 2, -1)
            End Get
        End Property

        Private ReadOnly Property AllowsNegative As Boolean
            Get
                If _maskInput.StartsWith("-") Then Return True
                If MinValue Is Nothing OrElse TypeOf MinValue Is DBNull Then Return False
                Dim min As Double
                Return Double.TryParse(Convert.ToString(MinValue, CultureInfo.CurrentCulture), NumberStyles.Any, CultureInfo.CurrentCulture, min) AndAlso min < 0
            End Get
        End Property

        ''' <summary>The number the text holds; 0 when the text is empty or not a number.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property Value As Object
            Get
                Dim d As Double = ParseNumber(MyBase.Text)
                If IsCurrency Then Return CDec(Math.Round(d, Math.Max(0, Decimals)))
                If _numericType = NumericType.Integer Then
                    Dim r As Double = Math.Round(d)
                    If r >= Integer.MinValue AndAlso r <= Integer.MaxValue Then Return CInt(r)
                    Return r
                End If
                If Decimals < 0 Then Return d
                Return Math.Round(d, Decimals)
            End Get
            Set(value As Object)
                ShowValue(value)
            End Set
        End Property

        ''' <summary>Setting Text to a number shows it formatted; the text the user types is kept as typed.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                If _settingText OrElse String.IsNullOrEmpty(value) Then
                    MyBase.Text = value
                    Return
                End If
                Dim d As Double
                If TryParseNumber(value, d) Then ShowValue(d) Else MyBase.Text = value
            End Set
        End Property

        Private Sub ShowValue(value As Object)
            Dim text As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                text = ""
            Else
                Dim d As Double
                If TypeOf value Is String Then
                    If Not TryParseNumber(CStr(value), d) Then d = 0
                Else
                    d = Convert.ToDouble(value, CultureInfo.CurrentCulture)
                End If
                text = FormatNumber(d)
            End If
            _settingText = True
            Try
                MyBase.Text = text
            Finally
                _settingText = False
            End Try
        End Sub

        Private Function FormatNumber(d As Double) As String
            Dim places As Integer = Decimals
            If places = 0 Then Return Math.Round(d).ToString("0", CultureInfo.CurrentCulture)
            If places < 0 Then Return d.ToString("0.00#############", CultureInfo.CurrentCulture)
            Return Math.Round(d, places).ToString("0." & New String("0"c, places), CultureInfo.CurrentCulture)
        End Function

        Private Function TryParseNumber(s As String, ByRef d As Double) As Boolean
            If s Is Nothing Then Return False
            s = s.Replace(PromptChar, "").Trim()
            If s = "" OrElse s = "-" Then Return False
            Return Double.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, d)
        End Function

        Private Function ParseNumber(s As String) As Double
            Dim d As Double
            If TryParseNumber(s, d) Then Return d
            Return 0
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Dim now As Object = Value
            If Not Object.Equals(now, _lastValue) Then
                _lastValue = now
                If Not _initializing Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub

        ''' <summary>Lets only digits, one decimal point (when the mask has decimals) and a leading minus be typed.</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Me.ReadOnly OrElse Char.IsControl(e.KeyChar) Then Return
            Dim sep As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim rest As String = MyBase.Text.Remove(SelectionStart, SelectionLength)
            Dim pos As Integer = SelectionStart
            If Char.IsDigit(e.KeyChar) Then
                Dim dot As Integer = rest.IndexOf(sep, StringComparison.Ordinal)
                If Decimals >= 0 AndAlso dot >= 0 AndAlso pos > dot AndAlso rest.Length - dot - sep.Length >= Decimals Then e.Handled = True
                Return
            End If
            If e.KeyChar.ToString() = sep OrElse e.KeyChar = "."c Then
                If Decimals <> 0 AndAlso rest.IndexOf(sep, StringComparison.Ordinal) < 0 Then
                    If e.KeyChar.ToString() <> sep Then
                        SelectedText = sep
                        e.Handled = True
                    End If
                Else
                    e.Handled = True
                End If
                Return
            End If
            If e.KeyChar = "-"c Then
                If Not (AllowsNegative AndAlso pos = 0 AndAlso Not rest.StartsWith("-")) Then e.Handled = True
                Return
            End If
            e.Handled = True
        End Sub

        ''' <summary>On leaving, the typed number is shown in the editor's format.</summary>
        Protected Overrides Sub OnLeave(e As EventArgs)
            Dim d As Double
            If TryParseNumber(MyBase.Text, d) Then
                Dim shown As String = FormatNumber(d)
                If shown <> MyBase.Text Then ShowValue(d)
            End If
            MyBase.OnLeave(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            _lastValue = Value
        End Sub
    End Class

    ''' <summary>A numeric editor for money: Value is a Decimal with two decimals.</summary>
    Public Class UltraCurrencyEditor
        Inherits UltraNumericEditor

        Public Sub New()
            IsCurrency = True
            Value = 0D
        End Sub
    End Class

    ''' <summary>A text box; ValueChanged is raised with TextChanged.</summary>
    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An item of a combo editor: a data value and the text shown for it.</summary>
    Public Class ValueListItem
        Public Sub New(dataValue As Object, displayText As String)
            Me.DataValue = dataValue
            Me.DisplayText = displayText
        End Sub

        ''' <summary>
        ''' DataValue and DisplayText are Friend in this stub, while Infragistics exposes them as
        ''' public properties, so code outside this assembly cannot read them back from an item.
        ''' </summary>
        Friend ReadOnly Property DataValue As Object
        Friend ReadOnly Property DisplayText As String

        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    ''' <summary>The items of an UltraComboEditor.</summary>
    Public Class ValueListItemsCollection
        Private ReadOnly _items As ComboBox.ObjectCollection

        Friend Sub New(items As ComboBox.ObjectCollection)
            _items = items
        End Sub

        Public Function Add(dataValue As Object, displayText As String) As ValueListItem
            Dim item As New ValueListItem(dataValue, displayText)
            _items.Add(item)
            Return item
        End Function

        Public Sub Clear()
            _items.Clear()
        End Sub
    End Class

    ''' <summary>A drop-down list of ValueListItems; ValueChanged follows the selection, AfterCloseUp the closing list.</summary>
    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        Private ReadOnly _items As ValueListItemsCollection
        Private _dropDownStyle As DropDownStyle

        Public Sub New()
            _items = New ValueListItemsCollection(MyBase.Items)
        End Sub

        Public Event ValueChanged As EventHandler
        Public Event AfterCloseUp As EventHandler

        Public Shadows ReadOnly Property Items As ValueListItemsCollection
            Get
                Return _items
            End Get
        End Property

        Public Shadows Property DropDownStyle As DropDownStyle
            Get
                Return _dropDownStyle
            End Get
            Set(value As DropDownStyle)
                _dropDownStyle = value
                MyBase.DropDownStyle = If(value = DropDownStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnDropDownClosed(e As EventArgs)
            MyBase.OnDropDownClosed(e)
            RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A radio button; buttons in one container exclude each other.</summary>
    Public Class UltraRadioButton
        Inherits RadioButton
        Implements ISupportInitialize

        Private ReadOnly _binder As AppearanceBinder

        Public Sub New()
            _binder = New AppearanceBinder(Me)
            AddHandler _binder.OtherChanged, Sub(what) If what = "TextHAlign" Then TextAlign = Appearance.ContentAlignment(TextAlign)
        End Sub

        Public Shadows Property Appearance As Appearance
            Get
                Return _binder.Appearance
            End Get
            Set(value As Appearance)
                _binder.Attach(value)
            End Set
        End Property

        ''' <summary>The back colour of the control itself (under its Appearance).</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                ' A back colour in the Appearance wins over this one.
                If _binder.HasAppearance AndAlso Not Appearance.BackColor.IsEmpty Then Return
                Try
                    BackColor = value
                Catch ex As ArgumentException
                    BackColor = Color.FromArgb(255, value)
                End Try
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
