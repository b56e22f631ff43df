Imports System.Windows.Forms
Partial Public Class Empleados
    Inherits System.Windows.Forms.Form

    Public Class ClaFondoItem
        Public Property Original As String
        Public Property Clasificacion As String
        Public Property Clave As String
        Public Property Grupo As String

        Public Overrides Function ToString() As String
            ' Fixed-width columns so the entries line up: the classification is padded to 70
            ' characters and the key to 8, so Clave "AB" is followed by six spaces before the
            ' group.
            Return Clasificacion.PadRight(70) & Clave.PadRight(8) & Grupo
        End Function
    End Class

    Private Sub ub12_Click(sender As System.Object, e As System.EventArgs) Handles ub12.Click
        MsgId = "SegResetCodigos"
        ShowErrorDialog(Me)
        If answer = 1 Then Return   'Presionó No
        ' With no recorded original order there is nothing to restore, so the list is left
        ' untouched.
        If OrdenInicialCodigos.Count = 0 Then Return
        'Los almacena en una lista porque al limpiar el listbox se destruye la lista
        Dim tt As New List(Of String)
        For Each i As Object In Me.ListBox1.Items
            tt.Add(i.ToString)
        Next
        Me.ListBox1.Items.Clear()
        ' Codes still in the list go back first, in their original order.
        For Each Codigo As String In OrdenInicialCodigos
            If tt.Contains(Codigo) Then
                Me.ListBox1.Items.Add(Codigo)
            End If
        Next
        ' Codes added since the original order are appended, keeping their current order; for
        ' example, original [A,B,C] and list [C,D,A] become A,C,D.
        For Each ii As String In tt
            If Not OrdenInicialCodigos.Contains(ii) Then Me.ListBox1.Items.Add(ii)
        Next
        Sortear()
        ' Once the order is restored, the reset button and its label are hidden.
        ub12.Visible = False : Label58.Visible = False
        Me.ListBox1.ClearSelected()
        tbCodigoS.Focus()
    End Sub

    Private Sub ub13_Click(sender As System.Object, e As System.EventArgs) Handles ub13.Click
        MsgId = "ExpPreNotes"
        ShowErrorDialog(Me)
    End Sub

    Private Sub ub14_Click(sender As System.Object, e As System.EventArgs) Handles ub14.Click
        Dim Pantalla = New EditarTablaVacEnf
        Pantalla.Origen = EditarTablaVacEnf.OrigenVacEnf.Empleado
        If Pantalla.ShowDialog() = DialogResult.OK Then
            TTr = True
        End If
        Pantalla.Dispose()
    End Sub

    Private Sub ub18_Click(sender As System.Object, e As System.EventArgs) Handles ub18.Click
        ' The parent is read before Me.Dispose so the main screen can still be shown after this
        ' form is disposed.
        Dim f As MdiMain = CType(Me.MdiParent, MdiMain)
        Me.Dispose()
        f.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub20_Click(sender As System.Object, e As System.EventArgs) Handles ub20.Click
        ' Closing the overlay re-enables Panel2 so the user can work there again.
        Me.Panel9.Visible = False
        Me.Panel2.Enabled = True
    End Sub
End Class
