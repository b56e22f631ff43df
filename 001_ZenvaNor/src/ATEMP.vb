''' <summary>
''' A form whose handlers have empty bodies and no Handles clause, so they never run and the form
''' only shows its single label.
''' </summary>
Public Class ATEMP

    Private Sub SetNumbers(sender As Object, e As EventArgs)

    End Sub

    Private Sub ShowBarraAyuda(sender As Object, e As EventArgs)

    End Sub

    Private Sub EnterKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub NumberFormat(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ValForChanges(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

End Class
