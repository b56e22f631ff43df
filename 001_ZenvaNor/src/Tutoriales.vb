Imports System.IO

Public Class Tutoriales

    ' The tutorials are the files kept in the Tutoriales folder of the program's folder (AppDir);
    ' the list shows their names and a double click or Ver opens the chosen one with the
    ' system's viewer.
    Private Sub Tutoriales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        Dim carpeta As String = AppDir & "Tutoriales"
        If Directory.Exists(carpeta) Then
            For Each archivo As String In Directory.GetFiles(carpeta)
                ListBox1.Items.Add(Path.GetFileName(archivo))
            Next
        End If
        If ListBox1.Items.Count = 0 Then
            lbMensaje.Text = "No hay tutoriales instalados en esta computadora."
        Else
            lbMensaje.Text = "Seleccione el tutorial que desea ver."
            ListBox1.SelectedIndex = 0
        End If
        ub1.Enabled = ListBox1.Items.Count > 0
    End Sub

    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        Try
            Process.Start(New ProcessStartInfo(Path.Combine(AppDir & "Tutoriales", ListBox1.SelectedItem.ToString())) With {.UseShellExecute = True})
        Catch ex As Exception
            RenvoDor.Show("No se pudo abrir el tutorial: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
        End Try
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        ub1_Click(sender, e)
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        Me.Close()
    End Sub

End Class
