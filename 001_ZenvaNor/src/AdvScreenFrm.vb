''' <summary>
''' Closes and disposes the screen from its button, opens the ordering page in the default browser
''' from the link, and brings the form forward on load.
''' </summary>
Public Class AdvScreenFrm

    Private Sub ub1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ub1.Click
        Me.Dispose()
    End Sub

    Private Sub LinkLabel1_Click(sender As Object, e As System.EventArgs) Handles LinkLabel1.Click
        Process.Start("http://www.vendor.example/productos")
    End Sub

    Private Sub AdvScreenFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BringToFront()
    End Sub
End Class
