Imports ZenvaNor

' The company's own tables, opened from the ribbon on the open company: the yearly rates and maxima
' (EditarTablaPorc, table PMDat) and the vacation/sick-leave accrual formulas (EditarTablaVacEnf,
' SysData.SysVac1-4/SysEnf1-4).
Public Class CompanyTablesTests

    <Fact>
    Public Sub NewYearOfRatesIsAddedAndSavedOnlyWithItsMaximum()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP) VALUES ('Taller Ríos')")
        Exec("INSERT INTO `" & Db & "`.PMDat (PMFecha,PMPssE,PMPssP,PMPMeE,PMPMeP,PMPIcE,PMPIcP,PDesEst,PDesFed,PMPSch,PMMSSo,PMMDes,PMMInc) " &
             "VALUES ('20250101',6.2,6.2,1.45,1.45,0.3,0.3,5.4,0.006,0.5,176100,7000,9000)")
        OpenCompany(Db)
        Dim Seen As New List(Of String)
        Using F As New EditarTablaPorc(), R = Reply(Seen, "Si", "Sí")
            F.Show()
            Assert.Equal(1, F.UltraGrid1.Rows.Count)
            Assert.Equal("01/01/2025", CStr(F.UltraGrid1.Rows(0).Cells.Item(0).Value))
            ' "Añadir año": next year's row copies the rates and leaves the SS maximum to the user.
            F.ub4.PerformClick()
            Assert.Equal(2, F.UltraGrid1.Rows.Count)
            Assert.Equal("01/01/2026", CStr(F.UltraGrid1.Rows(1).Cells.Item(0).Value))
            F.ub3.PerformClick()
            Assert.Equal({"TablaPorcLineaVacia"}, Seen.ToArray())
            Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.PMDat")))
            F.UltraGrid1.Rows(1).Cells.Item(8).Value = "184,500.00"
            F.ub3.PerformClick()
            Assert.Equal({"TablaPorcLineaVacia", "CambiosTablaPorcCompletado"}, Seen.ToArray())
            ' A typo in a value cell (letter O for zero): the save stops and the stored table stays whole.
            F.UltraGrid1.Rows(0).Cells.Item(8).Value = "176,1OO.00"
            Try
                F.ub3.PerformClick()
            Catch ex As InvalidCastException
            End Try
        End Using
        Assert.Equal(2L, CLng(Scalar("SELECT COUNT(*) FROM `" & Db & "`.PMDat")))
        Assert.Equal(176100.0, CDbl(Scalar("SELECT PMMSSo FROM `" & Db & "`.PMDat WHERE PMFecha='20250101'")))
        Assert.Equal(184500.0, CDbl(Scalar("SELECT PMMSSo FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
        Assert.Equal(6.2, CDbl(Scalar("SELECT PMPssE FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
        Assert.Equal(1.45, CDbl(Scalar("SELECT PMPMeP FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
        Assert.Equal(0.5, CDbl(Scalar("SELECT PMPSch FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
        Assert.Equal(9000.0, CDbl(Scalar("SELECT PMMInc FROM `" & Db & "`.PMDat WHERE PMFecha='20260101'")))
    End Sub

    <Fact>
    Public Sub CompanyVacationFormulasAreEditedAndBadOnesRefused()
        Dim Tenant As String = ""
        Dim User As String = NewTenant(Tenant)
        SignIn(Tenant, User)
        Dim Db As String = NewCompany(Tenant, User)
        ' The standard table, as a new or converted company has it (months-to 000 = no end).
        Exec("INSERT INTO `" & Db & "`.SysData (SysNomP,SysVac1,SysVac2,SysVac3,SysVac4,SysEnf1) VALUES ('Taller Ríos'," &
             "'<d0.50><tm130><tn000><em000><en011><a240>','<d0.75><tm130><tn000><em012><en059><a240>'," &
             "'<d1.00><tm130><tn000><em060><en179><a240>','<d1.25><tm130><tn000><em180><en000><a240>'," &
             "'<d1.00><tm130><tn000><em000><en000><a120>')")
        OpenCompany(Db)
        Dim Seen As New List(Of String)
        Using F As New EditarTablaVacEnf(), R = Reply(Seen, "OK")
            F.Origen = EditarTablaVacEnf.OrigenVacEnf.MDIMain
            F.Show()
            Assert.Equal("1.25", F.tbVac1D.Text)
            Assert.Equal("180", CInt(F.tbVac4D.Text).ToString())
            Assert.Equal("0.50", F.tbVacF1A.Text)
            ' The company gives a full day a month in the first year.
            F.tbVac1A.Text = "1.00"
            F.ub3.PerformClick()
            Assert.Equal({"SalvadaFormulaVac"}, Seen.ToArray())
            Assert.Equal("<d1.00><tm130><tn000><em000><en011><a240>", CStr(Scalar("SELECT SysVac1 FROM `" & Db & "`.SysData")))
            Assert.Equal("<d1.25><tm130><tn000><em180><en000><a240>", CStr(Scalar("SELECT SysVac4 FROM `" & Db & "`.SysData")))
            Assert.Equal("", CStr(Scalar("SELECT SysEnf2 FROM `" & Db & "`.SysData")))
            ' Refused: a sick formula whose months overlap the first one's.
            F.tbEnf1B.Text = "0.50" : F.tbEnf2B.Text = "100" : F.tbEnf3B.Text = "0" : F.tbEnf4B.Text = "6"
            F.tbEnf5B.Text = "24" : F.tbEnf6B.Text = "60"
            F.ub3.PerformClick()
            Assert.Contains("se cruzan", Seen.Last())
            ' Refused: the 4th vacation formula kept while the 3rd is emptied.
            For Each T In {F.tbEnf1B, F.tbEnf2B, F.tbEnf3B, F.tbEnf4B, F.tbEnf5B, F.tbEnf6B, F.tbVac1C, F.tbVac2C, F.tbVac3C, F.tbVac4C, F.tbVac5C, F.tbVac6C}
                T.Text = ""
            Next
            F.ub3.PerformClick()
            Assert.Contains("Fórmula 4 sin utilizar la Fórmula 3", Seen.Last())
            ' Refused: months to before months from.
            F.tbVac1C.Text = "1.00" : F.tbVac2C.Text = "130" : F.tbVac3C.Text = "0" : F.tbVac4C.Text = "60"
            F.tbVac5C.Text = "48" : F.tbVac6C.Text = "240"
            F.ub3.PerformClick()
            Assert.Contains("meses hasta no pueden ser menores", Seen.Last())
            Assert.Equal(4, Seen.Count)
        End Using
        Assert.Equal("<d1.00><tm130><tn000><em060><en179><a240>", CStr(Scalar("SELECT SysVac3 FROM `" & Db & "`.SysData")))
        Assert.Equal("", CStr(Scalar("SELECT SysEnf2 FROM `" & Db & "`.SysData")))
    End Sub

End Class
