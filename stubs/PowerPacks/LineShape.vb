' Stand-in for Microsoft.VisualBasic.PowerPacks.LineShape, written from its only caller (the
' ErrMsgDialog designer in part 2), which sets these members on a line it never adds to a shape
' container, so the line is never drawn: it only keeps what it is given.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Class LineShape
        Public Property Name As String
        Public Property BorderColor As System.Drawing.Color
        Public Property BorderWidth As Integer
        Public Property SelectionColor As System.Drawing.Color
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class

End Namespace
