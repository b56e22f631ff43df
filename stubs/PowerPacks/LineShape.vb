' Stand-in for Microsoft.VisualBasic.PowerPacks, written from its only caller (the ErrMsgDialog
' designer in part 2): the LineShape it sets and the ShapeContainer that holds it, a transparent
' control that draws its lines.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property BorderColor As System.Drawing.Color
        Public Property BorderWidth As Integer
        Public Property SelectionColor As System.Drawing.Color
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl

        Public ReadOnly Property Shapes As New System.Collections.Generic.List(Of Shape)

        Public Sub New()
            SetStyle(System.Windows.Forms.ControlStyles.SupportsTransparentBackColor, True)
            BackColor = System.Drawing.Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes.OfType(Of LineShape)()
                Using pen As New System.Drawing.Pen(line.BorderColor, Math.Max(1, line.BorderWidth))
                    e.Graphics.DrawLine(pen, line.X1, line.Y1, line.X2, line.Y2)
                End Using
            Next
        End Sub
    End Class

End Namespace
