' A stand-in for the Gnostice PDFOne document types (PDFDocument, CstPDFDoc, PDFFont, StdType1Font), written
' from the program's callers: the print routines open a template page, draw text on it at coordinates in
' points from the top-left corner, append template pages and save. The PDF work is done by PDFsharp 6.
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

Namespace Global.Gnostice.PDFOne

    ''' <summary>The two standard fonts the callers ask for; they cast 1 (data rows) and 5 (headings).</summary>
    Public Enum StdType1Font
        Courier = 1
        CourierBold = 5
    End Enum

    ''' <summary>A font for WriteText: a typeface name, a size in points and bold or not.</summary>
    Public Class PDFFont
        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Bold As Boolean

        Public Sub New(ByVal stdFont As StdType1Font, ByVal size As Single)
            Me.New("Courier New", size, stdFont = StdType1Font.CourierBold)
        End Sub

        Public Sub New(ByVal name As String, ByVal size As Single, ByVal bold As Boolean)
            Me.Name = name
            Me.Size = size
            Me.Bold = bold
        End Sub

        Friend Function ToXFont() As XFont
            FontFiles.Register()
            Return New XFont(Name, Size, If(Bold, XFontStyleEx.Bold, XFontStyleEx.Regular))
        End Function
    End Class

    ''' <summary>
    ''' An open PDF document with a current page. Pages are numbered from 1; text goes on the current page,
    ''' x and y in points from the page's top-left corner.
    ''' </summary>
    Public Class PDFDocument
        Private doc As Global.PdfSharp.Pdf.PdfDocument
        Private gfx As XGraphics
        Private gfxPage As Integer
        Private pageNo As Integer = 1

        Public Sub New()
            doc = New Global.PdfSharp.Pdf.PdfDocument()
        End Sub

        Public Sub New(ByVal fileName As String)
            Load(fileName)
        End Sub

        ''' <summary>Opens a PDF file for drawing; page 1 becomes current.</summary>
        Public Sub Load(ByVal fileName As String)
            ReleaseGraphics()
            doc = PdfReader.Open(LocalPath(fileName), PdfDocumentOpenMode.Modify)
            pageNo = 1
        End Sub

        Public ReadOnly Property PageCount As Integer
            Get
                Return doc.PageCount
            End Get
        End Property

        Public Property CurrentPageNo As Integer
            Get
                Return pageNo
            End Get
            Set(ByVal value As Integer)
                pageNo = value
            End Set
        End Property

        ''' <summary>Appends page pageNo (from 1) of another PDF file at the end of this document.</summary>
        Public Sub AppendPagesFrom(ByVal fileName As String, ByVal pageNo As Integer)
            Using src As Global.PdfSharp.Pdf.PdfDocument = PdfReader.Open(LocalPath(fileName), PdfDocumentOpenMode.Import)
                doc.AddPage(src.Pages(pageNo - 1))
            End Using
        End Sub

        ''' <summary>Writes text with its top-left corner at x, y; each line of a multi-line text (CR, LF or CRLF) under the one before.</summary>
        Public Sub WriteText(ByVal text As String, ByVal font As PDFFont, ByVal x As Single, ByVal y As Single)
            Dim xf As XFont = font.ToXFont()
            For Each line As String In If(text, "").Replace(vbCrLf, vbLf).Split(ControlChars.Cr, ControlChars.Lf)
                Graphics().DrawString(line, xf, XBrushes.Black, x, y, XStringFormats.TopLeft)
                y += CSng(xf.GetHeight())
            Next
        End Sub

        ''' <summary>Writes text inside a rectangle; align 0 = left, 1 = centred, 2 = right.</summary>
        Public Sub WriteText(ByVal text As String, ByVal font As PDFFont, ByVal rect As Rectangle, ByVal align As Double)
            Dim fmt As XStringFormat = XStringFormats.TopLeft
            If align = 1 Then fmt = XStringFormats.TopCenter
            If align = 2 Then fmt = XStringFormats.TopRight
            Graphics().DrawString(If(text, ""), font.ToXFont(), XBrushes.Black,
                                  New XRect(rect.X, rect.Y, rect.Width, rect.Height), fmt)
        End Sub

        ''' <summary>Width in points that text takes in the given font.</summary>
        Public Function GetTextWidth(ByVal text As String, ByVal font As PDFFont) As Double
            Return Graphics().MeasureString(If(text, ""), font.ToXFont()).Width
        End Function

        ''' <summary>Draws the outline of an ellipse inside the rectangle x, y, width, height.</summary>
        Public Sub DrawEllipse(ByVal x As Single, ByVal y As Single, ByVal width As Single, ByVal height As Single)
            Graphics().DrawEllipse(XPens.Black, x, y, width, height)
        End Sub

        ''' <summary>Writes text in light grey, turned by angle degrees around the page centre.</summary>
        Public Sub WriteWatermark(ByVal text As String, ByVal font As PDFFont, ByVal angle As Double)
            Dim g As XGraphics = Graphics()
            Dim page As PdfPage = doc.Pages(pageNo - 1)
            Dim state As XGraphicsState = g.Save()
            g.TranslateTransform(page.Width.Point / 2, page.Height.Point / 2)
            g.RotateTransform(-angle)
            g.DrawString(If(text, ""), font.ToXFont(), New XSolidBrush(XColor.FromArgb(90, 128, 128, 128)),
                         0, 0, XStringFormats.Center)
            g.Restore(state)
        End Sub

        Public Sub Save(ByVal fileName As String)
            ReleaseGraphics()
            doc.Save(LocalPath(fileName))
        End Sub

        Public Sub Close()
            ReleaseGraphics()
            doc.Close()
        End Sub

        ' The program names files with Windows separators ("…\AimPr\x.pdf"); where "\" is no separator it becomes "/".
        Private Shared Function LocalPath(ByVal p As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return p
            Return p.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        ' One drawing surface is kept for the current page; a change of page closes it first.
        Private Function Graphics() As XGraphics
            If gfx IsNot Nothing AndAlso gfxPage <> pageNo Then ReleaseGraphics()
            If gfx Is Nothing Then
                FontFiles.Register()
                gfx = XGraphics.FromPdfPage(doc.Pages(pageNo - 1), XGraphicsPdfPageOptions.Append)
                gfxPage = pageNo
            End If
            Return gfx
        End Function

        Private Sub ReleaseGraphics()
            If gfx IsNot Nothing Then gfx.Dispose()
            gfx = Nothing
        End Sub
    End Class

    ''' <summary>The document type the callers cast PDFPrinter.Document to.</summary>
    Public Class CstPDFDoc
        Inherits PDFDocument

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal fileName As String)
            MyBase.New(fileName)
        End Sub
    End Class

    ''' <summary>
    ''' Serves TrueType files from the machine's font folders to PDFsharp: DejaVu (Debian fonts-dejavu-core),
    ''' or Liberation when installed. Fixed-pitch names (Courier, Mono, Consolas, Lucida Console) get the
    ''' monospaced face, serif names (Times, Serif, Georgia) the serif face, all others the sans face.
    ''' </summary>
    Friend Class FontFiles
        Implements IFontResolver

        Private Shared done As Boolean
        Private Shared ReadOnly lockObj As New Object()
        Private Shared ReadOnly Folders As String() = {"/usr/share/fonts/truetype/liberation2", "/usr/share/fonts/truetype/liberation",
            "/usr/share/fonts/truetype/dejavu", "C:\Windows\Fonts"}

        Friend Shared Sub Register()
            SyncLock lockObj
                If done Then Return
                done = True
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FontFiles()
            End SyncLock
        End Sub

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim n As String = If(familyName, "").ToLowerInvariant()
            Dim kind As String = "sans"
            If n.Contains("courier") OrElse n.Contains("mono") OrElse n.Contains("consol") OrElse n.Contains("lucida console") Then
                kind = "mono"
            ElseIf n.Contains("times") OrElse n.Contains("serif") OrElse n.Contains("georgia") Then
                kind = "serif"
            End If
            Dim face As String = kind & If(isBold, "-b", "") & If(isItalic, "-i", "")
            If FindFile(face) Is Nothing Then
                ' No italic file: ask PDFsharp to slant the upright one.
                Return New FontResolverInfo(kind & If(isBold, "-b", ""), False, isItalic)
            End If
            Return New FontResolverInfo(face)
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim p As String = FindFile(faceName)
            If p Is Nothing Then p = FindFile(faceName.Split("-"c)(0))
            If p Is Nothing Then p = FindFile("sans")
            If p Is Nothing Then Return Nothing
            Return File.ReadAllBytes(p)
        End Function

        ' Candidate file names for each face, Liberation first, then DejaVu, then the Windows names.
        Private Shared Function Candidates(face As String) As String()
            Select Case face
                Case "mono" : Return {"LiberationMono-Regular.ttf", "DejaVuSansMono.ttf", "cour.ttf"}
                Case "mono-b" : Return {"LiberationMono-Bold.ttf", "DejaVuSansMono-Bold.ttf", "courbd.ttf"}
                Case "mono-i" : Return {"LiberationMono-Italic.ttf", "DejaVuSansMono-Oblique.ttf", "couri.ttf"}
                Case "mono-b-i" : Return {"LiberationMono-BoldItalic.ttf", "DejaVuSansMono-BoldOblique.ttf", "courbi.ttf"}
                Case "serif" : Return {"LiberationSerif-Regular.ttf", "DejaVuSerif.ttf", "times.ttf"}
                Case "serif-b" : Return {"LiberationSerif-Bold.ttf", "DejaVuSerif-Bold.ttf", "timesbd.ttf"}
                Case "serif-i" : Return {"LiberationSerif-Italic.ttf", "DejaVuSerif-Italic.ttf", "timesi.ttf"}
                Case "serif-b-i" : Return {"LiberationSerif-BoldItalic.ttf", "DejaVuSerif-BoldItalic.ttf", "timesbi.ttf"}
                Case "sans-b" : Return {"LiberationSans-Bold.ttf", "DejaVuSans-Bold.ttf", "arialbd.ttf"}
                Case "sans-i" : Return {"LiberationSans-Italic.ttf", "DejaVuSans-Oblique.ttf", "ariali.ttf"}
                Case "sans-b-i" : Return {"LiberationSans-BoldItalic.ttf", "DejaVuSans-BoldOblique.ttf", "arialbi.ttf"}
                Case Else : Return {"LiberationSans-Regular.ttf", "DejaVuSans.ttf", "arial.ttf"}
            End Select
        End Function

        Private Shared Function FindFile(face As String) As String
            For Each name As String In Candidates(face)
                For Each dir As String In Folders
                    Dim p As String = Path.Combine(dir, name)
                    If File.Exists(p) Then Return p
                Next
            Next
            Return Nothing
        End Function
    End Class

End Namespace
