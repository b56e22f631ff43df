' A stand-in for Infragistics.Win.UltraWinGrid.UltraCombo, written from the callers in 001_ZenvaNor and
' 002_ConvertUtility: a text box with a drop-down button that drops a grid of its DataSource's rows (shown in a
' DataGridView, see GridCore.vb). Value is the ValueMember column of the active row (the first column unless set),
' Text the DisplayMember column's text; choosing a row in the drop-down makes it the active row.

Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraCombo
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly Core As GridCore
        Private ReadOnly _text As TextBox
        Private ReadOnly _button As Button
        Private _dropDown As ToolStripDropDown
        Private _valueMember As String = ""
        Private _displayMember As String = ""
        Private _appearance As AppearanceBinder
        Private _settingText As Boolean

        Public Sub New()
            Core = New GridCore(Me)
            _text = New TextBox() With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}
            _button = New Button() With {.Dock = DockStyle.Right, .Width = 18, .Text = "▾", .TabStop = False, .FlatStyle = FlatStyle.System}
            Controls.Add(_text)
            Controls.Add(_button)
            Size = New Size(120, 22)
            AddHandler _button.Click, Sub(s, e) ToggleDropDown()
            AddHandler _text.TextChanged, AddressOf Text_TextChanged
            AddHandler _text.KeyDown, Sub(s, e)
                                          If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then ToggleDropDown()
                                          OnKeyDown(e)
                                      End Sub
            AddHandler Core.View.CellClick, AddressOf View_CellClick
            Core.View.ReadOnly = True
            Core.View.MultiSelect = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Core.BeginInit()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Core.EndInit()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _text.Focus()
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
            Get
                Return Core.Layout
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return Core.DataSource
            End Get
            Set(value As Object)
                Core.DataSource = value
                Core.ActiveRow = Nothing
            End Set
        End Property

        ''' <summary>The column whose value is the combo's Value (the first column when empty).</summary>
        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "")
            End Set
        End Property

        ''' <summary>The column whose text the combo shows (the value column when empty).</summary>
        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "")
            End Set
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return Core.Rows
            End Get
        End Property

        Private Function MemberColumn(name As String) As UltraGridColumn
            Dim cols As ColumnsCollection = Core.Layout.Bands(0).Columns
            If cols.Count = 0 Then Return Nothing
            If name <> "" Then
                Dim c As UltraGridColumn = cols.Find(name)
                If c IsNot Nothing Then Return c
            End If
            Return cols(0)
        End Function

        Private Function ValueOf(row As UltraGridRow) As Object
            Dim c As UltraGridColumn = MemberColumn(_valueMember)
            If c Is Nothing OrElse row Is Nothing Then Return Nothing
            Return row.Cells.CellOf(c).Value
        End Function

        Private Function DisplayOf(row As UltraGridRow) As String
            Dim c As UltraGridColumn = MemberColumn(If(_displayMember <> "", _displayMember, _valueMember))
            If c Is Nothing OrElse row Is Nothing Then Return ""
            Return row.Cells.CellOf(c).Text
        End Function

        ''' <summary>The row chosen; setting it shows that row's text (Nothing clears the text).</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                Return Core.ActiveRow
            End Get
            Set(value As UltraGridRow)
                Core.ActiveRow = value
                SetShownText(If(value Is Nothing, "", DisplayOf(value)))
            End Set
        End Property

        ''' <summary>The active row's value; with no active row, the text typed (Nothing when empty).</summary>
        Public Property Value As Object
            Get
                Dim r As UltraGridRow = Core.ActiveRow
                If r IsNot Nothing Then Return ValueOf(r)
                If _text.Text = "" Then Return Nothing
                Return _text.Text
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    ActiveRow = Nothing
                    Return
                End If
                Dim wanted As String = Convert.ToString(value).Trim()
                For Each r As UltraGridRow In Core.Rows.List
                    Dim v As Object = ValueOf(r)
                    If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso Convert.ToString(v).Trim() = wanted) Then
                        ActiveRow = r
                        Return
                    End If
                Next
                Core.ActiveRow = Nothing
                SetShownText(Convert.ToString(value))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _text.Text
            End Get
            Set(value As String)
                _text.Text = If(value, "")
            End Set
        End Property

        Private Sub SetShownText(s As String)
            _settingText = True
            Try
                _text.Text = s
            Finally
                _settingText = False
            End Try
        End Sub

        ''' <summary>Typing picks the row whose text matches exactly, or none.</summary>
        Private Sub Text_TextChanged(sender As Object, e As EventArgs)
            If Not _settingText Then
                Dim match As UltraGridRow = Nothing
                For Each r As UltraGridRow In Core.Rows.List
                    If DisplayOf(r) = _text.Text Then
                        match = r
                        Exit For
                    End If
                Next
                Core.ActiveRow = match
            End If
            OnTextChanged(e)
        End Sub

        Public Property Appearance As Appearance
            Get
                If _appearance Is Nothing Then _appearance = New AppearanceBinder(_text)
                Return _appearance.Appearance
            End Get
            Set(value As Appearance)
                If _appearance Is Nothing Then _appearance = New AppearanceBinder(_text)
                _appearance.Attach(value)
            End Set
        End Property

        ''' <summary>
        ''' Only Dropdown does anything in this stub, and it only opens a closed drop-down. Every
        ''' other action is ignored and True is still returned, unlike Infragistics, where the
        ''' result reports whether the action was performed.
        ''' </summary>
        Public Function PerformAction(action As UltraComboAction) As Boolean
            If action = UltraComboAction.Dropdown AndAlso (_dropDown Is Nothing OrElse Not _dropDown.Visible) Then ToggleDropDown()
            Return True
        End Function

        Private Sub ToggleDropDown()
            If _dropDown IsNot Nothing AndAlso _dropDown.Visible Then
                _dropDown.Close()
                Return
            End If
            If Not IsHandleCreated Then Return
            If _dropDown Is Nothing Then
                _dropDown = New ToolStripDropDown() With {.Padding = Padding.Empty, .AutoSize = False}
                Dim host As New ToolStripControlHost(Core.View) With {.Padding = Padding.Empty, .Margin = Padding.Empty, .AutoSize = False}
                _dropDown.Items.Add(host)
            End If
            Dim colsWidth As Integer = 0
            For Each vc As DataGridViewColumn In Core.View.Columns
                If vc.Visible Then colsWidth += vc.Width
            Next
            Dim w As Integer = Math.Max(Width, Math.Min(colsWidth + 24, 600))
            Dim h As Integer = Core.View.ColumnHeadersHeight + Math.Max(1, Math.Min(Core.Rows.Count, 10)) * Core.View.RowTemplate.Height + 4
            Core.View.Size = New Size(w, h)
            _dropDown.Items(0).Size = Core.View.Size
            _dropDown.Size = New Size(w + 2, h + 2)
            _dropDown.Show(Me, New Point(0, Height))
            Core.View.Focus()
        End Sub

        Private Sub View_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= Core.Rows.Count Then Return
            ActiveRow = Core.Rows(e.RowIndex)
            If _dropDown IsNot Nothing Then _dropDown.Close()
            _text.Focus()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _dropDown IsNot Nothing Then
                _dropDown.Dispose()
                _dropDown = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
