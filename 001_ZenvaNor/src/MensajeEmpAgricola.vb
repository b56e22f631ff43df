Public Class MensajeEmpAgricola

    Private Sub ub01_Click(sender As Object, e As EventArgs) Handles ub01.Click
        ' Sets answer to 0 before closing, meaning continue with the 941 calculation.
        Variables.answer = 0
        Me.Close()
    End Sub

    Private Sub ub02_Click(sender As Object, e As EventArgs) Handles ub02.Click
        ' Sets answer to 1, meaning review the PDF first.
        Variables.answer = 1
        Me.Close()
    End Sub

End Class
