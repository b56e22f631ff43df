''' <summary>
''' Edits the preparer record held in DatosPrep. Load copies each trimmed field into its box; the
''' save button copies the trimmed boxes back and persists them; cancel closes without touching
''' DatosPrep. The 940 writer puts several of these fields (name, firm EIN and name, address, phone,
''' email and EspCProp) into its paid-preparer group when rbE2 is checked.
''' </summary>
Public Class DatosEsp

    ' The preparer's (specialist's) data that the tax forms and the electronic filings print:
    ' kept in FilesDef.DatosPrep, read from AimDatosPrep.nmpr by ReadCompanyDefaults and written
    ' back with DatosPrepXmlSave.
    Private Sub DatosEsp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbNom.Text = Trim(DatosPrep.EspNom)
        tbNomPatr.Text = Trim(DatosPrep.EspNomPatr)
        tbSSPatr.Text = Trim(DatosPrep.EspSSPatr)
        ckCProp.Checked = DatosPrep.EspCProp
        tbDir1.Text = Trim(DatosPrep.EspDir1)
        tbDir2.Text = Trim(DatosPrep.EspDir2)
        tbMun.Text = Trim(DatosPrep.EspMun)
        tbPais.Text = Trim(DatosPrep.EspPais)
        tbZip.Text = Trim(DatosPrep.EspZip)
        tbTel.Text = Trim(DatosPrep.EspTel)
        tbEmail.Text = Trim(DatosPrep.EspEmail)
        tbPTIN.Text = Trim(DatosPrep.EspPTIN)
        tbReg.Text = Trim(DatosPrep.EspReg)
        tbPPrac.Text = Trim(DatosPrep.EspPPrac)
        tbPers.Text = Trim(DatosPrep.PersonaContacto)
        tbPerTel.Text = Trim(DatosPrep.TelContactoVox)
        tbPerExt.Text = Trim(DatosPrep.TelContactoExt)
        tbPerFax.Text = Trim(DatosPrep.TelContactoFax)
    End Sub

    ' Grabar
    Private Sub ub1_Click(sender As Object, e As EventArgs) Handles ub1.Click
        ' Every field is assigned before the save, so if DatosPrepXmlSave fails, the in-memory
        ' DatosPrep already holds the edited values even though the form stays open.
        DatosPrep.EspNom = Trim(tbNom.Text)
        DatosPrep.EspNomPatr = Trim(tbNomPatr.Text)
        DatosPrep.EspSSPatr = Trim(tbSSPatr.Text)
        DatosPrep.EspCProp = ckCProp.Checked
        DatosPrep.EspDir1 = Trim(tbDir1.Text)
        DatosPrep.EspDir2 = Trim(tbDir2.Text)
        DatosPrep.EspMun = Trim(tbMun.Text)
        DatosPrep.EspPais = Trim(tbPais.Text)
        DatosPrep.EspZip = Trim(tbZip.Text)
        DatosPrep.EspTel = Trim(tbTel.Text)
        DatosPrep.EspEmail = Trim(tbEmail.Text)
        DatosPrep.EspPTIN = Trim(tbPTIN.Text)
        DatosPrep.EspReg = Trim(tbReg.Text)
        DatosPrep.EspPPrac = Trim(tbPPrac.Text)
        DatosPrep.PersonaContacto = Trim(tbPers.Text)
        DatosPrep.TelContactoVox = Trim(tbPerTel.Text)
        DatosPrep.TelContactoExt = Trim(tbPerExt.Text)
        DatosPrep.TelContactoFax = Trim(tbPerFax.Text)
        ' On an exception the message is shown and Exit Sub keeps the form open so the user can
        ' try again; only a successful save reaches Close.
        Try
            DatosPrepXmlSave()
        Catch ex As Exception
            RenvoDor.Show("No se pudieron grabar los datos del especialista: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
            Exit Sub
        End Try
        Me.Close()
    End Sub

    ' Cancelar
    Private Sub ub2_Click(sender As Object, e As EventArgs) Handles ub2.Click
        ' Closing here drops the edits, since DatosPrep is written only in the save handler.
        Me.Close()
    End Sub

End Class
