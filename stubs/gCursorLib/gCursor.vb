' Stand-in for the gCursorLib drag cursor component (gCursor), written from its only caller, ConfigCkComp:
' the designer sets the g* properties, the drag code sets gText/gFont/gTextColor/gHotSpot/gTextAutoFit,
' calls MakeCursor and, while dragging, sets gEffect and shows gCursor as Cursor.Current.
' MakeCursor draws the text (or the cursor image) into a bitmap; gCursor turns that bitmap, with a
' small mark for the effect, into a real Cursor.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO

Namespace Global.gCursorLib

    Public Class gCursor
        Inherits Component

        Public Enum eEffect
            None = 0
            No = 1
            Copy = 2
            Pull = 3
            [Nothing] = 4
        End Enum

        Public Enum eTextAutoFit
            None = 0
            NoneFit = 1
            BothAuto = 2
            SizeCursorToFitText = 3
        End Enum

        Public Enum eTextFade
            NoFade = 0
            Solid = 1
        End Enum

        Public Enum eType
            Normal = 0
            Text = 1
        End Enum

        Public Enum eScrolling
            No = 0
        End Enum

        ' Room left at the right and bottom of the picture for the effect mark.
        Private Const MarkSize As Integer = 12

        Private _picture As Bitmap
        Private _hotSpot As Point
        Private ReadOnly _cursors As New Dictionary(Of eEffect, Cursor)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property gBlackBitBack As Boolean
        Public Property gBoxShadow As Boolean
        Public Property gCursorImage As Bitmap
        Public Property gEffect As eEffect = eEffect.None
        Public Property gFont As Font = New Font("Arial", 10.0!, FontStyle.Bold)
        Public Property gHotSpot As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property gIBTransp As Integer
        Public Property gImage As Image
        Public Property gImageBorderColor As Color = Color.Black
        Public Property gImageBox As Size = New Size(75, 56)
        Public Property gImageBoxColor As Color = Color.White
        Public Property gITransp As Integer
        Public Property gScrolling As eScrolling
        Public Property gShowImageBox As Boolean
        Public Property gShowTextBox As Boolean
        Public Property gTBTransp As Integer
        Public Property gText As String = ""
        Public Property gTextAlignment As ContentAlignment = ContentAlignment.TopCenter
        Public Property gTextAutoFit As eTextAutoFit
        Public Property gTextBorderColor As Color = Color.Red
        Public Property gTextBox As Size = New Size(100, 30)
        Public Property gTextBoxColor As Color = Color.Blue
        Public Property gTextColor As Color = Color.Blue
        Public Property gTextFade As eTextFade
        Public Property gTextMultiline As Boolean
        Public Property gTextShadow As Boolean
        Public Property gTextShadowColor As Color = Color.Black
        Public Property gTextShadower As TextShadower
        Public Property gTTransp As Integer
        Public Property gType As eType = eType.Text

        ''' <summary>The cursor made by the last MakeCursor, with the mark of the current gEffect.</summary>
        Public ReadOnly Property gCursor As Cursor
            Get
                If _picture Is Nothing Then MakeCursor(True)
                Dim c As Cursor = Nothing
                If Not _cursors.TryGetValue(gEffect, c) Then
                    Using withMark As Bitmap = AddMark(_picture, gEffect)
                        c = ToCursor(withMark, _hotSpot)
                    End Using
                    _cursors(gEffect) = c
                End If
                Return c
            End Get
        End Property

        ''' <summary>Draws the cursor picture from the current settings; gCursor hands it out.</summary>
        Public Sub MakeCursor(Rebuild As Boolean)
            If Not Rebuild AndAlso _picture IsNot Nothing Then Return
            ' The cursors made before are let go, not disposed: one of them may still be the current one.
            _cursors.Clear()
            If _picture IsNot Nothing Then _picture.Dispose()
            _picture = If(gType = eType.Text, DrawText(), DrawImage())
            _hotSpot = HotSpotPoint(gHotSpot, _picture.Width - MarkSize, _picture.Height - MarkSize)
        End Sub

        Private Shared Function Alpha(transparencyPercent As Integer) As Integer
            Return Math.Max(0, Math.Min(255, CInt(255 * (100 - Math.Max(0, Math.Min(100, transparencyPercent))) / 100)))
        End Function

        Private Function DrawText() As Bitmap
            Dim text As String = If(gText, "")
            Dim font As Font = If(gFont, Control.DefaultFont)
            Dim flags As TextFormatFlags = TextFormatFlags.NoPadding Or If(gTextMultiline, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine)
            Dim box As Size = gTextBox
            If gTextAutoFit = eTextAutoFit.SizeCursorToFitText OrElse gTextAutoFit = eTextAutoFit.BothAuto Then
                Dim measured As Size = TextRenderer.MeasureText(If(text = "", " ", text), font, New Size(If(gTextMultiline, gTextBox.Width, Integer.MaxValue), Integer.MaxValue), flags)
                box = New Size(measured.Width + 6, measured.Height + 4)
            End If
            box = New Size(Math.Max(1, Math.Min(box.Width, 256 - MarkSize)), Math.Max(1, Math.Min(box.Height, 256 - MarkSize)))
            Dim bmp As New Bitmap(box.Width + MarkSize, box.Height + MarkSize, Imaging.PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(If(gBlackBitBack, Color.Black, Color.Transparent))
                g.SmoothingMode = SmoothingMode.AntiAlias
                g.TextRenderingHint = TextRenderingHint.AntiAliasGridFit
                Dim rect As New Rectangle(0, 0, box.Width, box.Height)
                If gShowTextBox Then
                    If gBoxShadow Then
                        Using sb As New SolidBrush(Color.FromArgb(Alpha(gTBTransp) \ 2, Color.Black))
                            g.FillRectangle(sb, New Rectangle(3, 3, box.Width - 3, box.Height - 3))
                        End Using
                        rect = New Rectangle(0, 0, box.Width - 3, box.Height - 3)
                    End If
                    Using bb As New SolidBrush(Color.FromArgb(Alpha(gTBTransp), gTextBoxColor))
                        g.FillRectangle(bb, rect)
                    End Using
                    Using p As New Pen(gTextBorderColor)
                        g.DrawRectangle(p, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
                    End Using
                End If
                Dim sf As New StringFormat()
                sf.Alignment = HAlign(gTextAlignment)
                sf.LineAlignment = VAlign(gTextAlignment)
                If Not gTextMultiline Then sf.FormatFlags = StringFormatFlags.NoWrap
                Dim textRect As New RectangleF(rect.X + 3, rect.Y + 2, rect.Width - 6, rect.Height - 4)
                If gTextShadow Then
                    Dim offset As PointF = If(gTextShadower IsNot Nothing, gTextShadower.Offset, New PointF(1, 1))
                    Dim shadowAlpha As Integer = If(gTextShadower IsNot Nothing, gTextShadower.ShadowTransp, 128)
                    Using sb As New SolidBrush(Color.FromArgb(Math.Max(0, Math.Min(255, shadowAlpha)), gTextShadowColor))
                        g.DrawString(text, font, sb, New RectangleF(textRect.X + offset.X, textRect.Y + offset.Y, textRect.Width, textRect.Height), sf)
                    End Using
                End If
                If gTextFade = eTextFade.Solid Then
                    Using tb As New SolidBrush(Color.FromArgb(Alpha(gTTransp), gTextColor))
                        g.DrawString(text, font, tb, textRect, sf)
                    End Using
                Else
                    Using tb As New LinearGradientBrush(New RectangleF(textRect.X, textRect.Y, Math.Max(1, textRect.Width), Math.Max(1, textRect.Height)), Color.FromArgb(Alpha(gTTransp), gTextColor), Color.FromArgb(0, gTextColor), LinearGradientMode.Horizontal)
                        g.DrawString(text, font, tb, textRect, sf)
                    End Using
                End If
            End Using
            Return bmp
        End Function

        Private Function DrawImage() As Bitmap
            Dim pic As Image = If(gImage, CType(gCursorImage, Image))
            Dim box As Size = If(pic IsNot Nothing, If(gShowImageBox, gImageBox, pic.Size), New Size(16, 16))
            box = New Size(Math.Max(1, Math.Min(box.Width, 256 - MarkSize)), Math.Max(1, Math.Min(box.Height, 256 - MarkSize)))
            Dim bmp As New Bitmap(box.Width + MarkSize, box.Height + MarkSize, Imaging.PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(If(gBlackBitBack, Color.Black, Color.Transparent))
                Dim rect As New Rectangle(0, 0, box.Width, box.Height)
                If gShowImageBox Then
                    Using bb As New SolidBrush(Color.FromArgb(Alpha(gIBTransp), gImageBoxColor))
                        g.FillRectangle(bb, rect)
                    End Using
                    Using p As New Pen(gImageBorderColor)
                        g.DrawRectangle(p, 0, 0, box.Width - 1, box.Height - 1)
                    End Using
                End If
                If pic IsNot Nothing Then
                    Dim cm As New Imaging.ColorMatrix() With {.Matrix33 = CSng(Alpha(gITransp) / 255.0)}
                    Using ia As New Imaging.ImageAttributes()
                        ia.SetColorMatrix(cm)
                        g.DrawImage(pic, rect, 0, 0, pic.Width, pic.Height, GraphicsUnit.Pixel, ia)
                    End Using
                Else
                    ' No picture given: a plain arrow pointer.
                    Dim arrow As Point() = {New Point(0, 0), New Point(0, 14), New Point(4, 10), New Point(7, 15), New Point(9, 14), New Point(6, 9), New Point(11, 9)}
                    g.FillPolygon(Brushes.White, arrow)
                    g.DrawPolygon(Pens.Black, arrow)
                End If
            End Using
            Return bmp
        End Function

        ' The effect mark sits in the corner room at the right and bottom of the picture.
        Private Shared Function AddMark(picture As Bitmap, effect As eEffect) As Bitmap
            Dim bmp As New Bitmap(picture)
            If effect = eEffect.None OrElse effect = eEffect.Nothing Then Return bmp
            Dim r As New Rectangle(bmp.Width - MarkSize, bmp.Height - MarkSize, MarkSize - 1, MarkSize - 1)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.SmoothingMode = SmoothingMode.AntiAlias
                Select Case effect
                    Case eEffect.Copy
                        g.FillRectangle(Brushes.White, r)
                        g.DrawRectangle(Pens.Black, r)
                        g.DrawLine(Pens.Black, r.Left + 2, r.Top + r.Height \ 2, r.Right - 2, r.Top + r.Height \ 2)
                        g.DrawLine(Pens.Black, r.Left + r.Width \ 2, r.Top + 2, r.Left + r.Width \ 2, r.Bottom - 2)
                    Case eEffect.Pull
                        Dim pts As Point() = {New Point(r.Left, r.Top + 3), New Point(r.Left + 6, r.Top + 3), New Point(r.Left + 6, r.Top), New Point(r.Right, r.Top + r.Height \ 2),
                                              New Point(r.Left + 6, r.Bottom), New Point(r.Left + 6, r.Bottom - 3), New Point(r.Left, r.Bottom - 3)}
                        g.FillPolygon(Brushes.White, pts)
                        g.DrawPolygon(Pens.Black, pts)
                    Case eEffect.No
                        Using p As New Pen(Color.Red, 2)
                            g.DrawEllipse(p, r)
                            g.DrawLine(p, r.Left + 2, r.Top + 2, r.Right - 2, r.Bottom - 2)
                        End Using
                End Select
            End Using
            Return bmp
        End Function

        Private Shared Function HAlign(a As ContentAlignment) As StringAlignment
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : Return StringAlignment.Near
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : Return StringAlignment.Far
                Case Else : Return StringAlignment.Center
            End Select
        End Function

        Private Shared Function VAlign(a As ContentAlignment) As StringAlignment
            Select Case a
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : Return StringAlignment.Near
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : Return StringAlignment.Far
                Case Else : Return StringAlignment.Center
            End Select
        End Function

        Private Shared Function HotSpotPoint(a As ContentAlignment, w As Integer, h As Integer) As Point
            Dim x As Integer = If(HAlign(a) = StringAlignment.Near, 0, If(HAlign(a) = StringAlignment.Far, w - 1, w \ 2))
            Dim y As Integer = If(VAlign(a) = StringAlignment.Near, 0, If(VAlign(a) = StringAlignment.Far, h - 1, h \ 2))
            Return New Point(Math.Max(0, x), Math.Max(0, y))
        End Function

        ' A .cur image in memory keeps the hot spot; Bitmap.GetHicon is the fallback, a plain cursor the last one.
        ' The image is widened to a multiple of 8 pixels: Mono packs each cursor row into whole bytes.
        Private Shared Function ToCursor(bmp As Bitmap, hotSpot As Point) As Cursor
            Try
                Using padded As New Bitmap(Math.Min(256, ((bmp.Width + 7) \ 8) * 8), bmp.Height, Imaging.PixelFormat.Format32bppArgb)
                    Using g As Graphics = Graphics.FromImage(padded)
                        g.Clear(Color.Transparent)
                        g.DrawImageUnscaled(bmp, 0, 0)
                    End Using
                    Return New Cursor(CurStream(padded, hotSpot))
                End Using
            Catch
            End Try
            Try
                Return New Cursor(bmp.GetHicon())
            Catch
            End Try
            Return Cursors.Default
        End Function

        ' One 32-bit image in the .cur file layout: directory, entry with hot spot, bitmap header,
        ' colour rows bottom-up, then the AND mask rows (1 bit a pixel, rows padded to 32 bits).
        Private Shared Function CurStream(bmp As Bitmap, hotSpot As Point) As MemoryStream
            Dim w As Integer = bmp.Width, h As Integer = bmp.Height
            Dim maskStride As Integer = ((w + 31) \ 32) * 4
            Dim imageBytes As Integer = 40 + w * h * 4 + maskStride * h
            Dim ms As New MemoryStream()
            Dim bw As New BinaryWriter(ms)
            bw.Write(CUShort(0)) : bw.Write(CUShort(2)) : bw.Write(CUShort(1))
            bw.Write(CByte(If(w >= 256, 0, w))) : bw.Write(CByte(If(h >= 256, 0, h))) : bw.Write(CByte(0)) : bw.Write(CByte(0))
            bw.Write(CUShort(hotSpot.X)) : bw.Write(CUShort(hotSpot.Y))
            bw.Write(CUInt(imageBytes)) : bw.Write(CUInt(22))
            bw.Write(40) : bw.Write(w) : bw.Write(h * 2) : bw.Write(CUShort(1)) : bw.Write(CUShort(32))
            bw.Write(0) : bw.Write(w * h * 4 + maskStride * h) : bw.Write(0) : bw.Write(0) : bw.Write(0) : bw.Write(0)
            For y As Integer = h - 1 To 0 Step -1
                For x As Integer = 0 To w - 1
                    Dim c As Color = bmp.GetPixel(x, y)
                    bw.Write(c.B) : bw.Write(c.G) : bw.Write(c.R) : bw.Write(c.A)
                Next
            Next
            For y As Integer = h - 1 To 0 Step -1
                Dim row(maskStride - 1) As Byte
                For x As Integer = 0 To w - 1
                    If bmp.GetPixel(x, y).A < 128 Then row(x \ 8) = row(x \ 8) Or CByte(&H80 >> (x Mod 8))
                Next
                bw.Write(row)
            Next
            bw.Flush()
            ms.Position = 0
            Return ms
        End Function

        Private Sub ClearCursors()
            For Each c As Cursor In _cursors.Values
                If c IsNot Cursors.Default Then c.Dispose()
            Next
            _cursors.Clear()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                ClearCursors()
                If _picture IsNot Nothing Then _picture.Dispose()
                _picture = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
