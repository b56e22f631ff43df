Public Class SplashScreen

    ' True when the ribbon's ACERCA tool opened the form (i2 = 1): it is then the About box and
    ' waits for the user; otherwise it is the opening screen that MyApplication closes itself.
    Private EsAcercaDe As Boolean

    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EsAcercaDe = (i2 = 1)
        i2 = 0
        lbVersion.Text = "Versión: " & Revision
        ub1.Visible = EsAcercaDe
        If EsAcercaDe Then
            Me.Text = "Acerca de Nóminas"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.ShowInTaskbar = False
        End If
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        If EsAcercaDe Then Me.Close()
    End Sub

End Class
