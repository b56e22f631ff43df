' Stand-in for gCursorLib.TextShadower, written from its only caller (the ConfigCkComp designer, which
' fills one and hands it to gCursor.gTextShadower). gCursor takes the shadow's offset and transparency
' from it when gTextShadow is on.
Namespace Global.gCursorLib

    Public Class TextShadower
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Blur As Single
        Public Property Font As Font
        Public Property Offset As PointF = New PointF(1, 1)
        Public Property Padding As Padding
        Public Property ShadowColor As Color = Color.Black
        Public Property ShadowTransp As Integer = 128
        Public Property Text As String = ""
        Public Property TextColor As Color = Color.Black
    End Class

End Namespace
