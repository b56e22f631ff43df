Imports ZenvaNor

' Printing a grid through the program: the line detail of "Mostrar Nóminas Trabajadas" (a right click on a
' line opens it, ub4 prints it after Imprimir's choice "Impresora") goes to the default printer, CUPS's PDF
' queue, whose jobs land as PDF files in ~/PDF.
Public Class GridPrintTests

    ' A1's line of the run of 2026-01-09 (see PayrollTests): 40 hours at 15.00, 600.00.
    <Fact>
    Public Sub PrintedLineDetailHoldsItsRowsText()
        NewPayrollCompany()
        AddTwoPayrollEmployees()
        Dim Marker As String = "TALLER " & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpperInvariant()
        Exec("UPDATE `" & PayDb & "`.SysData SET SysNomP=@n", "@n", Marker)
        Dim Started As Date = Now.AddSeconds(-2)
        Dim Seen As New List(Of String)
        Try
            Using Msg = PayMessages(Seen), Choice = WhenShown(Of Imprimir)(Sub(I)
                                                                               I.rbImp.Checked = True
                                                                               I.ub1.PerformClick()
                                                                           End Sub)
                Dim F As Nominas = PayRibbon(Of Nominas)("toolCrearNomina")
                MakeTwoEmployeePayroll(F)
                F.Close()
                Dim M As NominasMostrar = PayRibbon(Of NominasMostrar)("toolMostrarNomina")
                Raise(M, GetType(Form), "OnActivated")
                M.ListBox1.SelectedIndex = 0
                RaiseClick(M.ListBox1)
                Raise(M.UltraGrid1, GetType(Control), "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 10, RowTop(M.UltraGrid1, "A1"), 0))
                Assert.True(M.Panel3.Visible, "the line detail did not open")
                M.ub4.PerformClick()
            End Using
        Finally
            ClosePayProgram()
            ' The print dialog keeps the choice "Impresora"; a new one goes back to the PDF reader for later tests.
            Global.ZenvaNor.My.MyProject.Forms.Imprimir = Nothing
        End Try
        Assert.Empty(Seen)
        Dim Printed As String = ""
        Dim Jobs As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        WaitFor(Function()
                    If Not IO.Directory.Exists(Jobs) Then Return False
                    Printed = New IO.DirectoryInfo(Jobs).GetFiles("*.pdf").Where(Function(J) J.LastWriteTime >= Started).
                        Select(Function(J) PdfText(J.FullName)).FirstOrDefault(Function(T) T.Contains(Marker))
                    Return Printed IsNot Nothing
                End Function, 60)
        Assert.NotNull(Printed)
        Assert.Contains("Horas Sencillas A", Printed)
        Assert.Contains("600.00", Printed)
        Assert.Contains("Tipo Hora Sencillo A", Printed)
    End Sub

    ''' <summary>A point's y inside the grid row whose first cell is code.</summary>
    Private Shared Function RowTop(G As Infragistics.Win.UltraWinGrid.UltraGrid, code As String) As Integer
        For Y As Integer = 0 To G.Height Step 3
            Dim El = G.DisplayLayout.UIElement.ElementFromPoint(New Drawing.Point(10, Y))
            Dim Row = If(El Is Nothing, Nothing, TryCast(El.GetContext(GetType(Infragistics.Win.UltraWinGrid.UltraGridRow)), Infragistics.Win.UltraWinGrid.UltraGridRow))
            If Row IsNot Nothing AndAlso CStr(Row.Cells(0).Value) = code Then Return Y
        Next
        Throw New InvalidOperationException("no row " & code)
    End Function

End Class
