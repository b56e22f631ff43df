' A stand-in for Infragistics.Win.UltraWinToolTip (UltraToolTipManager, UltraToolTipInfo), written from
' the callers in 001_ZenvaNor: a WinForms ToolTip shown for a control on demand.

Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolTip

    ''' <summary>The text, image and title of one control's tool tip.</summary>
    Public Class UltraToolTipInfo
        Public Sub New(toolTipText As String, toolTipImage As ToolTipImage, toolTipTitle As String, enabled As DefaultableBoolean)
            Me.ToolTipText = toolTipText
            Me.ToolTipImage = toolTipImage
            Me.ToolTipTitle = toolTipTitle
            Me.Enabled = enabled
        End Sub

        Friend ReadOnly Property ToolTipText As String
        Friend ReadOnly Property ToolTipImage As ToolTipImage
        Friend ReadOnly Property ToolTipTitle As String
        Friend ReadOnly Property Enabled As DefaultableBoolean
    End Class

    ''' <summary>Keeps a tool tip for each control and shows or hides it when asked.</summary>
    Public Class UltraToolTipManager
        Inherits Component

        Private ReadOnly _tip As New ToolTip()
        Private ReadOnly _infos As New Dictionary(Of Control, UltraToolTipInfo)
        Private _shownOn As Control

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ContainingControl As ContainerControl
        Public Property DisplayStyle As ToolTipDisplayStyle
        Public Property ToolTipImage As ToolTipImage

        Public Sub SetUltraToolTip(control As Control, info As UltraToolTipInfo)
            If info Is Nothing Then _infos.Remove(control) Else _infos(control) = info
        End Sub

        ''' <summary>Shows the control's tool tip just below the mouse pointer.</summary>
        Public Sub ShowToolTip(control As Control)
            Dim info As UltraToolTipInfo = Nothing
            If control Is Nothing OrElse Not _infos.TryGetValue(control, info) Then Return
            If info.Enabled = DefaultableBoolean.False OrElse String.IsNullOrEmpty(info.ToolTipText) Then Return
            Dim image As ToolTipImage = If(info.ToolTipImage <> ToolTipImage.Default, info.ToolTipImage, Me.ToolTipImage)
            _tip.ToolTipIcon = If(image = ToolTipImage.Info, ToolTipIcon.Info, ToolTipIcon.None)
            _tip.ToolTipTitle = If(info.ToolTipTitle, "")
            Dim at As Point = control.PointToClient(Cursor.Position)
            _tip.Show(info.ToolTipText, control, at.X + 12, at.Y + 18)
            _shownOn = control
        End Sub

        Public Sub HideToolTip()
            If _shownOn IsNot Nothing Then
                _tip.Hide(_shownOn)
                _shownOn = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
