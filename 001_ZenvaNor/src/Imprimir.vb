Imports System.IO
Imports Gnostice.PDFOne

''' <summary>
''' The print form. Its default instance holds the PDF the print routines draw on: InitializePDFControl opens
''' the unzipped template named in FileToSave, each Print* call writes b at cux/cuy (points from the top-left
''' corner of the current page, moved by MargL/MargT; right-aligned and centred values in a field
''' 90 points wide from cux) and PrintNow saves the result as AimPr\AimPR.pdf and
''' hands it to the viewer. Shown as a dialog it asks for screen (rbReader) or printer (rbImp): with
''' answer = 221 it only returns the choice (121 screen, 131 printer, 111 cancel), otherwise it runs the job
''' named in FormToPrint.
''' </summary>
Public Class Imprimir

    Private Sub Imprimir_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        lbTitulo.Text = If(valor = "", "Imprimir", valor)
        ResetProgressBar()
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If answer = 221 Then
            answer = If(rbImp.Checked, 131, 121)
            Me.Close()
            Exit Sub
        End If
        ResetProgressBar()
        ub1.Enabled = False
        Select Case FormToPrint
            Case "PrintSolicitud" : PrintSolicitud()
            Case "PrintCertExen" : PrintCertExen()
            Case "PrintMultiNat18" : PrintMultiNat()
            Case "PrintPruebaCk" : PrintPruebaCk()
            Case "PrintPruebaCompro" : PrintPruebaCompro()
            Case "PrintEMP8879" : PrintEMP8879()
            Case "Print941-VPR" : Print941PR2024V()
            Case "PrintFondo" : PrintFondo2022(ContribucionesFondo)
            Case "PrintEmpPreNotes" : NominasPagoDir.PrintEmpPreNotes()
            Case "PrintW2" : ContribucionesW2.W2ImprimirPDF()
            Case "ImprimirListadoW2" : ContribucionesW2.W2ImprimirListado()
            Case "ImprimirListadoW2Errores" : ContribucionesW2.W2ImprimirListadoErrores()
            ' The returns print through the calling form (the active window of the main screen).
            Case "Print940PR" : CType(MdiMain.ActiveMdiChild, Contribuciones940).ub1_Click(Nothing, Nothing)
            Case "Print941PR" : CType(MdiMain.ActiveMdiChild, Contribuciones941).PrintForm941()
            Case "Print943PR" : CType(MdiMain.ActiveMdiChild, Contribuciones943).ub01_Click(Nothing, Nothing)
            Case "Print940-Ins" : Print940Ins()
            Case "PrintNomEmpQBW" : PrintNomEmpleadosErr()
        End Select
        If Not Me.IsDisposed Then
            ub1.Enabled = True
            Me.Close()
        End If
    End Sub

    ' The 940 instructions, printed as stored, as the other instruction templates are.
    Private Sub Print940Ins()
        FileToOpen = "F940PR-2025-Inst.pdf"
        UnzipFile(AppDir & "AimPFiles\Imp94x25.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        End If
        InitializePDFControl()
        PrintNow()
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        answer = 111
        Me.Close()
    End Sub

#Region "PDF"
    ''' <summary>Opens the template in FileToSave as the document to draw on; page 1 is current.</summary>
    Public Sub InitializePDFControl()
        If PdfPrinter Is Nothing Then PdfPrinter = New Gnostice.PDFOne.PDFPrinter.PDFPrinter
        PdfPrinter.LoadDocument(LocalPath(FileToSave))
    End Sub

    Public Sub PrintText()
        WriteB(PageFont(False), 0)
    End Sub

    Public Sub PrintText2()
        WriteB(PageFont(True), 0)
    End Sub

    Public Sub PrintAlignRight()
        WriteB(PageFont(False), 2)
    End Sub

    Public Sub PrintAlignRight2()
        WriteB(PageFont(True), 2)
    End Sub

    Public Sub PrintAlignCenter()
        WriteB(PageFont(False), 1)
    End Sub

    Public Sub PrintAlignCenter2()
        WriteB(PageFont(True), 1)
    End Sub

    ''' <summary>Left-aligned text at the smaller size n (points).</summary>
    Public Sub PrintReduceText(ByVal n As Single)
        WriteB(New PDFFont(PageFont(False).Name, n, False), 0)
    End Sub

    Public Sub PrintReduceTextR(ByVal n As Single)
        WriteB(New PDFFont(PageFont(False).Name, n, False), 0)
    End Sub

    ''' <summary>An amount right-aligned in its field, in the fixed-pitch face at size n so the digits line up.</summary>
    Public Sub PrintAlignRightReduceNum(ByVal n As Single)
        WriteB(New PDFFont("Courier New", n, False), 2)
    End Sub

    Public Sub PrintAlignRightReduceText(ByVal n As Single)
        WriteB(New PDFFont(PageFont(False).Name, n, False), 2)
    End Sub

    ''' <summary>Marks a chosen option of a form with an oval at ovL/ovT.</summary>
    Public Sub PrintSOvals()
        PdfPrinter.Document.DrawEllipse(CSng(ovL) + MargL, CSng(ovT) + MargT, 12, 9)
    End Sub

    ''' <summary>Stamps the current page of an e-filed return as a copy.</summary>
    Public Sub PrintWater()
        PdfPrinter.Document.WriteWatermark("COPIA", New PDFFont("Arial", 96, True), 45)
    End Sub

    ' The font of the page text: FontDef when the caller chose one, else 9-point Arial.
    Private Function PageFont(ByVal bold As Boolean) As PDFFont
        If FontDef IsNot Nothing Then Return New PDFFont(FontDef.Name, FontDef.SizeInPoints, bold)
        Return New PDFFont("Arial", 9, bold)
    End Function

    ' Right-aligned and centred values fill a field this wide (points) that starts at cux: the callers
    ' place amounts that way (an amount at cux 420 ends where a 13-underscore rule from cux 445 ends, a
    ' heading centred from cux 350 lands in the middle of a landscape page, and so on).
    Private Const AnchoCampo As Single = 90

    ' Writes b with its top-left corner at cux/cuy (align 0), centred in the field (1) or ending at its
    ' right edge (2).
    Private Sub WriteB(ByVal font As PDFFont, ByVal align As Integer)
        Dim text As String = Convert.ToString(b)
        Dim x As Single = CSng(cux) + MargL
        Dim y As Single = CSng(cuy) + MargT
        Dim doc As PDFDocument = PdfPrinter.Document
        If align > 0 Then x += CSng((AnchoCampo - doc.GetTextWidth(text, font)) * align / 2)
        doc.WriteText(text, font, x, y)
    End Sub

    ''' <summary>Saves the drawn document as AimPr\AimPR.pdf and shows it (or prints it, with rbImp).</summary>
    Public Sub PrintNow()
        Dim pdf As String = AppDir & "AimPr\AimPR.pdf"
        If SaveDocument(pdf) Then StartViewer(pdf)
        ResetProgressBar()
    End Sub

    ''' <summary>Prints what is drawn so far as one job; the caller starts a new document after it.</summary>
    Public Sub PrintNowEach()
        Dim pdf As String = AppDir & "AimPr\AimPR.pdf"
        If SaveDocument(pdf) Then StartViewer(pdf)
        UpdateProgressbar()
    End Sub

    Public Sub UpdateProgressbar()
        ProgressBar1.PerformStep()
        ProgressBar1.Refresh()
    End Sub

    ''' <summary>Saves the drawn pay stub as AimPr\Comprobante1..4.pdf (by Fv) for the e-mail.</summary>
    Public Sub SavePDF()
        SaveDocument(AppDir & "AimPr\Comprobante" & CStr(Fv + 1) & ".pdf")
    End Sub

    Private Function SaveDocument(ByVal fileName As String) As Boolean
        If PdfPrinter Is Nothing OrElse PdfPrinter.Document Is Nothing Then Return False
        Try
            Dim p As String = LocalPath(fileName)
            Directory.CreateDirectory(Path.GetDirectoryName(p))
            If File.Exists(p) Then File.Delete(p)
            PdfPrinter.Document.Save(p)
            PdfPrinter.CloseDocument()
            Return True
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Return False
        End Try
    End Function

    ' The viewer is a separate program in the program folder; without it the saved PDF is the result.
    Private Sub StartViewer(ByVal pdf As String)
        Dim exe As String = LocalPath(AppDir & "SumatraPDF.exe")
        If Not File.Exists(exe) Then Exit Sub
        Dim args As String = Chr(34) & LocalPath(pdf) & Chr(34)
        If rbImp.Checked Then args = "-print-to-default " & args
        Dim Pr As New ProcessStartInfo(exe, args)
        Pr.UseShellExecute = True
        Process.Start(Pr)
    End Sub

    Private Sub ResetProgressBar()
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 0
    End Sub

    ' The code builds Windows paths (AppDir & "AimPr\" & name); where "\" is no separator it becomes "/".
    Private Function LocalPath(ByVal p As String) As String
        If Path.DirectorySeparatorChar = "\"c Then Return p
        Return p.Replace("\"c, Path.DirectorySeparatorChar)
    End Function
#End Region

End Class
