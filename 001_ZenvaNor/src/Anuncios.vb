Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Shows HtmlAviso in the browser on load and closes on the exit button; however it closes, a
''' ticked checkbox with a non-empty HashAvisoActual passes that hash to
''' AvisosSistema.GuardarAvisoOcultado.
''' </summary>
Public Class Anuncios
    ''' <summary>
    ''' Load reads this only once, so set it before showing the form.
    ''' </summary>
    Public Property HtmlAviso As String
    Public Property HashAvisoActual As String


    Private Sub Anuncios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BringToFront()
        WebBrowser1.ScriptErrorsSuppressed = True
        WebBrowser1.DocumentText = HtmlAviso
    End Sub
    Private Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click
        Me.Close()
    End Sub


    Private Sub Anuncios_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' VB string comparison treats Nothing as empty, so an unset hash is skipped too.
        If ck01.Checked AndAlso Me.HashAvisoActual <> "" Then
            AvisosSistema.GuardarAvisoOcultado(Me.HashAvisoActual)
        End If
    End Sub

End Class
