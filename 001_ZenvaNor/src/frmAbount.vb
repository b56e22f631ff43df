Public Class frmAbount

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Assumes the assembly carries a file version attribute; without one, FirstOrDefault
        ' returns Nothing and reading Version throws.
        Dim Version As String = System.Reflection.Assembly.GetExecutingAssembly().GetCustomAttributes(False).OfType(Of System.Reflection.AssemblyFileVersionAttribute).FirstOrDefault().Version
        ' Runs on Load and overwrites the designer's placeholder label texts, so change the
        ' displayed wording here.
        LabelProductName.Text = "Nóminas 27"
        LabelVersion.Text = "Versión: " & Version
        LabelCopyright.Text = " Entidad Pública Modelo"
        LabelCompanyName.Text = "Dependencia Cliente Modelo"
    End Sub
End Class
