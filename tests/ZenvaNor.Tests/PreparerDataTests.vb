Imports ZenvaNor

' "Datos del Especialista" (ribbon toolEntrarDatosEspecialista): DatosEsp saves the preparer's data in
' FilesDef.DatosPrep and its file; the next start of the program reads it back and shows it again.
Public Class PreparerDataTests

    ''' <summary>
    ''' Runs the preparer form through two starts of the shell. The first start fills and saves it.
    ''' DatosPrep is then emptied so that the second start can only get the data from the saved
    ''' file. Finally puts the file's earlier bytes back, or deletes the file, whether or not the
    ''' asserts pass.
    ''' </summary>
    <Fact>
    Public Sub PreparerDataIsSavedAndShownAgainAfterARestart()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin) VALUES ('Oficina Contable', '')")
        SignIn(Tenant, User)
        Dim Seen As New List(Of String)
        Dim FileName As String = Nothing
        Dim Before As Byte() = Nothing
        Dim Shown As String() = Nothing
        Dim F As MdiMain = Nothing
        Try
            ' Replies notes and answers any message into Seen. WhenShown acts on the DatosEsp form
            ' only once it is visible, because that form is opened by the ribbon click below, not
            ' by the test.
            Using Msg = Replies(Seen), _
                  Fill = WhenShown(Of DatosEsp)(Sub(D)
                                                    ' The padding is deliberate: the check after the
                                                    ' click expects EspNom to be "Ana Torres", so saving
                                                    ' must trim it.
                                                    D.tbNom.Text = "  Ana Torres  "
                                                    D.tbNomPatr.Text = "Torres & Asociados"
                                                    D.tbSSPatr.Text = "660999888"
                                                    D.ckCProp.Checked = True
                                                    D.tbDir1.Text = "Calle Luna 5"
                                                    D.tbMun.Text = "Caguas"
                                                    D.tbZip.Text = "00725"
                                                    D.tbPTIN.Text = "P01234567"
                                                    D.tbPers.Text = "Luis Vega"
                                                    D.tbPerExt.Text = "12"
                                                    ' ub1 must save and close, since the next assert
                                                    ' requires that no DatosEsp form is still visible.
                                                    D.ub1.PerformClick()
                                                End Sub)
                F = StartShell()
                FileName = Variables.DatosEspFile
                ' Before stays Nothing when there was no file, and Finally then deletes the file
                ' instead of rewriting it.
                If IO.File.Exists(FileName) Then Before = IO.File.ReadAllBytes(FileName)
                ClickTool(F, "toolEntrarDatosEspecialista")
                Assert.False(Application.OpenForms.OfType(Of DatosEsp)().Any(Function(D) D.Visible))
                Assert.Equal("Ana Torres", FilesDef.DatosPrep.EspNom)
                StopShell(F)
                ' Clearing F keeps Finally from stopping this shell a second time.
                F = Nothing
            End Using
            ' The next start reads the file back.
            FilesDef.DatosPrep = New FilesDef.DatosPreparador
            Using Msg = Replies(Seen), _
                  Look = WhenShown(Of DatosEsp)(Sub(D)
                                                    ' tbEmail was never filled, so it must come back as
                                                    ' an empty string. CStr of the check box gives
                                                    ' "True".
                                                    Shown = {D.tbNom.Text, D.tbNomPatr.Text, D.tbSSPatr.Text, CStr(D.ckCProp.Checked), D.tbDir1.Text, D.tbMun.Text,
                                                             D.tbZip.Text, D.tbPTIN.Text, D.tbPers.Text, D.tbPerExt.Text, D.tbEmail.Text}
                                                    D.ub2.PerformClick()
                                                End Sub)
                F = StartShell()
                ClickTool(F, "toolEntrarDatosEspecialista")
            End Using
        Finally
            ' This only runs for a shell left open by a step that threw.
            If F IsNot Nothing Then StopShell(F)
            If FileName IsNot Nothing Then
                If Before IsNot Nothing Then IO.File.WriteAllBytes(FileName, Before) Else IO.File.Delete(FileName)
            End If
        End Try
        ' Shown stays Nothing if the second start never showed the form, and the comparison then
        ' fails.
        Assert.Equal(New String() {"Ana Torres", "Torres & Asociados", "660999888", "True", "Calle Luna 5", "Caguas", "00725", "P01234567", "Luis Vega", "12", ""}, Shown)
        ' An empty Seen means that neither start raised any message.
        Assert.Empty(Seen)
    End Sub

End Class
