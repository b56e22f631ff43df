Imports System.Reflection
Imports ZenvaNor

' The cheque layout designer (ribbon toolConfigurarCheques → ConfigCkComp): the saved layout (CkConf) is
' laid out on the cheque, a field marked with a right click moves with the arrow keys (3 points a
' press), ub7 ends the marking, ub5 saves the layout back to CkConf and the screen shows it again where it was left.
Public Class CheckLayoutTests

    <Fact>
    Public Sub MovedChequeFieldIsSavedAndLoadedAtItsNewPlace()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        For Each Ln As Object() In {New Object() {20, 300, "Num Ck"}, New Object() {80, 40, "Nombre Empleado"}}
            Exec("INSERT INTO `" & PayDb & "`.CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) VALUES (@t, @l, @n, 1)", "@t", Ln(0), "@l", Ln(1), "@n", Ln(2))
        Next
        Dim Seen As New List(Of String)
        Try
            Using PayMessages(Seen)
                Dim F As ConfigCkComp = PayRibbon(Of ConfigCkComp)("toolConfigurarCheques")
                Assert.NotNull(F)
                Dim Field As Label = Field_(F, "Num Ck")
                Assert.Equal(20, Field.Top)
                Assert.Equal(300, Field.Left)
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).
                    Invoke(Field, {New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0)})
                Press(F, Keys.Down) : Press(F, Keys.Down) : Press(F, Keys.Right)
                F.ub7.PerformClick()
                F.ub5.PerformClick()
                F.Close()
                Application.DoEvents()
                Assert.Equal(26, CInt(Scalar("SELECT cksTPos FROM `" & PayDb & "`.CkConf WHERE cksNomCampo='Num Ck' AND cksDondeVa=1")))
                Assert.Equal(303, CInt(Scalar("SELECT cksLPos FROM `" & PayDb & "`.CkConf WHERE cksNomCampo='Num Ck' AND cksDondeVa=1")))
                Assert.Equal(80, CInt(Scalar("SELECT cksTPos FROM `" & PayDb & "`.CkConf WHERE cksNomCampo='Nombre Empleado'")))

                Dim G As ConfigCkComp = PayRibbon(Of ConfigCkComp)("toolConfigurarCheques")
                Assert.NotSame(F, G)
                Dim Again As Label = Field_(G, "Num Ck")
                Assert.Equal(26, Again.Top)
                Assert.Equal(303, Again.Left)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal({"ConfCKDone"}, Seen.ToArray())
    End Sub

    ' The cheque preview (ub3) draws the layout's fields on the sample cheque and hands the screen back.
    <Fact>
    Public Sub ChequePreviewIsDrawnAndTheScreenStaysUsable()
        NewPayrollCompany()
        Exec("INSERT INTO `" & PayDb & "`.CkConf (cksTPos, cksLPos, cksNomCampo, cksDondeVa) VALUES (80, 40, 'Nombre Empleado', 1)")
        Dim Pdf As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AimPr", "AimPR.pdf")
        If IO.File.Exists(Pdf) Then IO.File.Delete(Pdf)
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), Print = WhenShown(Of Imprimir)(Sub(I) I.ub1.PerformClick())
                Dim F As ConfigCkComp = PayRibbon(Of ConfigCkComp)("toolConfigurarCheques")
                F.ub3.PerformClick()
                Assert.True(WaitFor(Function() Not Application.OpenForms.OfType(Of Imprimir)().Any(Function(I) I.Visible), 10), "the preview did not end")
                Assert.True(F.Enabled AndAlso Global.ZenvaNor.My.MyProject.Forms.MdiMain.Enabled, "the screens stayed disabled")
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Empty(Seen)
        Assert.Contains("Nombre Empleado", PdfText(Pdf))
    End Sub

    ' Unsaved changes (ub9, shown with the second stub, copies the first stub onto it) and the switch to the
    ' other layout (ub8) answered "No" at the prompt: the screen stays, and the next switch asks again.
    <Fact>
    Public Sub CancelledSwitchStillAsksAboutTheUnsavedChanges()
        NewPayrollCompany()
        Dim Seen As New List(Of String)
        Try
            Using PayMessages(Seen, "SecondButton")
                Dim F As ConfigCkComp = PayRibbon(Of ConfigCkComp)("toolConfigurarCheques")
                Dim Caption As String = F.ub8.Text
                F.rb3.Checked = True
                RaiseClick(F.rb3)
                F.ub9.PerformClick()
                F.ub8.PerformClick()
                Application.DoEvents()
                F.ub8.PerformClick()
                Application.DoEvents()
                Assert.Equal(Caption, F.ub8.Text)
            End Using
        Finally
            ClosePayProgram()
        End Try
        Assert.Equal({"SalvarChequeSiNo", "SalvarChequeSiNo"}, Seen.ToArray())
    End Sub

    ''' <summary>The visible label of the cheque template that shows the field.</summary>
    Private Shared Function Field_(F As ConfigCkComp, name As String) As Label
        Return F.PanelCk.Controls.OfType(Of Label)().Single(Function(L) L.Visible AndAlso L.Text = name)
    End Function

    Private Shared Sub Press(F As Form, key As Keys)
        Dim M As Message = Message.Create(F.Handle, &H100, CType(key, IntPtr), IntPtr.Zero)
        GetType(ConfigCkComp).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, {M, key})
        Application.DoEvents()
    End Sub

End Class
