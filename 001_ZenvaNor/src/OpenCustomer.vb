Imports MySqlConnector

Public Class OpenCustomer

    ' db_name of each company in ListBox1, in the same order.
    Private ReadOnly BasesDatos As New List(Of String)

    ''' <summary>
    ''' Lists the tenant's other active companies that the logged-in user may open: all of them for
    ''' an admin, otherwise those linked to the user in nm_user_companies (the same rule as
    ''' MdiMain's TieneOtraCompaniaAutorizada). The company in use is left out.
    ''' </summary>
    Private Sub OpenCustomer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListBox1.Items.Clear()
        BasesDatos.Clear()
        Dim sql = "SELECT c.db_name, c.display_name FROM nm_admin.nm_companies c " &
                  "WHERE c.tenant_key=@t AND c.active=1 AND c.db_name<>@actual " &
                  "AND EXISTS (SELECT 1 FROM nm_admin.nm_users u " &
                  "WHERE u.tenant_key=@t AND u.username=@u AND u.active=1 " &
                  "AND (u.role='admin' OR EXISTS (SELECT 1 FROM nm_admin.nm_user_companies uc " &
                  "WHERE uc.tenant_key=@t AND uc.user_id=u.id AND uc.company_id=c.id AND uc.active=1))) " &
                  "ORDER BY c.display_name, c.db_name"
        Try
            Using con As New MySqlConnection(GetMariaConStringSecurity())
                con.Open()
                Using cmd As New MySqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                    cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                    cmd.Parameters.AddWithValue("@actual", UCom)
                    Using rd = cmd.ExecuteReader()
                        While rd.Read()
                            Dim db As String = rd.GetString(0).Trim()
                            Dim nombre As String = If(rd.IsDBNull(1), "", rd.GetString(1).Trim())
                            BasesDatos.Add(db)
                            ListBox1.Items.Add(If(nombre = "", db, nombre))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "ERROR SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    ' Abrir: the chosen company's database goes to FileToOpen and the dialog returns OK; the
    ' caller then opens it with OpenCompany.
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        If ListBox1.SelectedIndex < 0 Then
            RenvoDor.Show("Seleccione la compañía que desea abrir.", MsgBoxStyle.Information, "Atención")
            Exit Sub
        End If
        FileToOpen = BasesDatos(ListBox1.SelectedIndex)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ListBox1_DoubleClick(sender As Object, e As EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedIndex >= 0 Then ub1_Click(sender, e)
    End Sub

    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
