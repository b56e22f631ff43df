Public Class QueHayDeNuevo

    ' Shown after an update is installed (MdiMain's Timer3 finds the aupd.nmbo marker) and from
    ' the main screen's "what's new" link: it tells which version is now installed.
    Private Sub QueHayDeNuevo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbVersion.Text = "Versión instalada: " & Revision
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        Me.Close()
    End Sub

End Class
