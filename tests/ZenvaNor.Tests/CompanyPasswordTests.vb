Imports System.Reflection
Imports ZenvaNor

' The company password (SysData.SenaC): once a company with a password is open, MdiMain's Timer1 asks
' for it in Contrasena (FicE 101). The right password keeps the company open; after five wrong
' tries the dialog ends and the company is closed.
Public Class CompanyPasswordTests

    ''' <summary>Types the text into the box and presses Enter there, as the user does.</summary>
    Private Shared Sub TypeAndEnter(box As TextBox, text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    Private Shared Function LockedCompany(ByRef tenant As String, ByRef user As String) As String
        user = NewTenant(tenant)
        Dim Db As String = NewCompany(tenant, user)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP, PerPin, SenaC) VALUES ('Panadería Sol', '', @s)", "@s", ConvPalabraToAlf("Llave2026"))
        SignIn(tenant, user)
        Return Db
    End Function

    <Fact>
    Public Sub TheRightPasswordKeepsTheCompanyOpen()
        Dim Tenant As String = "", User As String = ""
        Dim Db As String = LockedCompany(Tenant, User)
        Dim Seen As New List(Of String)
        Dim Asked As Boolean = False
        Dim F As MdiMain = Nothing
        Using Msg = Replies(Seen), _
              Give = WhenShown(Of Contrasena)(Sub(D)
                                                  Asked = (Variables.FicE = 101)
                                                  TypeAndEnter(D.tbCsna1, "Llave2026")
                                              End Sub)
            Try
                F = StartShell()
                Assert.True(Variables.CompOn)
                Assert.True(WaitFor(Function() Asked AndAlso Not Application.OpenForms.OfType(Of Contrasena)().Any(), 15), "the password was not asked for or the dialog stayed open")
                Application.DoEvents()
                Assert.Equal(144, CInt(Variables.FicE))
                Assert.True(F.Enabled, "the main window stayed disabled")
                Assert.True(Variables.CompOn)
                Assert.Equal(Db, Variables.UCom)
                Assert.Single(F.MdiChildren.OfType(Of MainScreen)())
                Assert.Empty(Seen)
            Finally
                If F IsNot Nothing Then StopShell(F)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub FiveWrongPasswordsAreRefusedAndTheNextTryClosesTheCompany()
        Dim Tenant As String = "", User As String = ""
        Dim Db As String = LockedCompany(Tenant, User)
        Dim Seen As New List(Of String)
        Dim StayedOpen As Boolean = False
        Dim F As MdiMain = Nothing
        ' Closing the company clears the data folder and keeps that in compdata.nma: both are put back after.
        Dim Saved As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "compdata.nma")
        Dim SavedBytes As Byte() = If(IO.File.Exists(Saved), IO.File.ReadAllBytes(Saved), Nothing)
        Dim SavedUdir As String = Nothing
        Using Msg = Replies(Seen), _
              Give = WhenShown(Of Contrasena)(Sub(D)
                                                  ' Five wrong tries: each is wiped and asked again.
                                                  For I As Integer = 1 To 5
                                                      TypeAndEnter(D.tbCsna1, "Otra" & I)
                                                      StayedOpen = D.Visible AndAlso Not D.IsDisposed AndAlso D.tbCsna1.Text = ""
                                                      If Not StayedOpen Then Exit Sub
                                                  Next
                                                  ' The next one ends the dialog.
                                                  TypeAndEnter(D.tbCsna1, "Otra6")
                                              End Sub)
            Try
                F = StartShell()
                ' The data folder as the start read it from compdata.nma, before the close clears it.
                SavedUdir = Variables.Udir
                Assert.True(Variables.CompOn)
                Assert.True(WaitFor(Function() Not Variables.CompOn, 15), "the company stayed open")
                Assert.True(StayedOpen, "a wrong password did not keep the dialog asking five times")
                Assert.True(F.Enabled, "the main window stayed disabled")
                Assert.Equal("", Variables.UCom)
                Assert.Equal("", Variables.CompanyInUse)
                Assert.StartsWith("No Hay Compañía Abierta", F.Text)
                ' The stored password is left as it was.
                Assert.Equal(ConvPalabraToAlf("Llave2026"), CStr(Scalar("SELECT SenaC FROM `" & Db & "`.SysData")))
            Finally
                If F IsNot Nothing Then StopShell(F)
                If SavedBytes IsNot Nothing Then IO.File.WriteAllBytes(Saved, SavedBytes) Else IO.File.Delete(Saved)
                Variables.Udir = SavedUdir
                FilesDef.Compdata.cUDir = SavedUdir
            End Try
        End Using
    End Sub

End Class
