Imports ZenvaNor

' "Cerrar Compañía" (ribbon CerrarCompania) asks SeguroCerrarCompania ("No" first, "Si" second): "No"
' keeps the company open, "Si" closes it and leaves the main window with no company.
Public Class CloseCompanyTests

    <Fact>
    Public Sub NoKeepsTheCompanyOpenAndSiClosesIt()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin) VALUES ('Colmado Uno', '')")
        SignIn(Tenant, User)
        Dim Seen As New List(Of String)
        Dim F As MdiMain = Nothing
        ' Closing the company clears the data folder and keeps that in compdata.nma: both are put back after.
        Dim Saved As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "compdata.nma")
        Dim SavedBytes As Byte() = If(IO.File.Exists(Saved), IO.File.ReadAllBytes(Saved), Nothing)
        Dim SavedUdir As String = Nothing
        Try
            F = StartShell()
            ' The data folder as the start read it from compdata.nma, before the close clears it.
            SavedUdir = Variables.Udir
            Assert.Equal(Db, Variables.UCom)
            Using Replies(Seen, "No")
                ClickTool(F, "CerrarCompania")
            End Using
            Assert.Equal(Db, Variables.UCom)
            Assert.True(Variables.CompOn)
            Using Replies(Seen, "Si")
                ClickTool(F, "CerrarCompania")
            End Using
            Assert.Equal({"SeguroCerrarCompania", "SeguroCerrarCompania"}, Seen.ToArray())
            Assert.Equal("", Variables.UCom)
            Assert.False(Variables.CompOn)
            Assert.Equal("NINGUNA ABIERTA", F.MdiChildren.OfType(Of MainScreen)().Single().Text)
            Assert.Contains(F.MdiChildren, Function(C) TypeOf C Is CrearEditarComp AndAlso C.Visible)
        Finally
            If F IsNot Nothing Then StopShell(F)
            If SavedBytes IsNot Nothing Then IO.File.WriteAllBytes(Saved, SavedBytes) Else IO.File.Delete(Saved)
            Variables.Udir = SavedUdir
            FilesDef.Compdata.cUDir = SavedUdir
        End Try
    End Sub

End Class
