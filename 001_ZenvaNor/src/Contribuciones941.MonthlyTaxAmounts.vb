Imports MySqlConnector
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class Contribuciones941
    Inherits Form

    ''' <summary>
    ''' Writes the TTNeto amount into one day box of the quarter grid. Mes picks the row by the
    ''' month's place in its quarter (1, 4, 7 and 10 are the first month, and so on), and Dia picks
    ''' the box. For example, Mes = 8 and Dia = 17 falls in the second case and fills un2M17. The
    ''' Dia tests exclude one another, so at most one box changes. A Mes outside 1–12 or a Dia
    ''' outside 1–31 writes nothing.
    ''' </summary>
    Private Sub PonerNetoEnDiaAnejoB()
        Select Case Mes
            Case 1, 4, 7, 10
                If Dia = 1 Then un1M01.Text = TTNeto
                If Dia = 9 Then un1M09.Text = TTNeto
                If Dia = 17 Then un1M17.Text = TTNeto
                If Dia = 25 Then un1M25.Text = TTNeto
                If Dia = 2 Then un1M02.Text = TTNeto
                If Dia = 10 Then un1M10.Text = TTNeto
                If Dia = 18 Then un1M18.Text = TTNeto
                If Dia = 26 Then un1M26.Text = TTNeto
                If Dia = 3 Then un1M03.Text = TTNeto
                If Dia = 11 Then un1M11.Text = TTNeto
                If Dia = 19 Then un1M19.Text = TTNeto
                If Dia = 27 Then un1M27.Text = TTNeto
                If Dia = 4 Then un1M04.Text = TTNeto
                If Dia = 12 Then un1M12.Text = TTNeto
                If Dia = 20 Then un1M20.Text = TTNeto
                If Dia = 28 Then un1M28.Text = TTNeto
                If Dia = 5 Then un1M05.Text = TTNeto
                If Dia = 13 Then un1M13.Text = TTNeto
                If Dia = 21 Then un1M21.Text = TTNeto
                If Dia = 29 Then un1M29.Text = TTNeto
                If Dia = 6 Then un1M06.Text = TTNeto
                If Dia = 14 Then un1M14.Text = TTNeto
                If Dia = 22 Then un1M22.Text = TTNeto
                If Dia = 30 Then un1M30.Text = TTNeto
                If Dia = 7 Then un1M07.Text = TTNeto
                If Dia = 15 Then un1M15.Text = TTNeto
                If Dia = 23 Then un1M23.Text = TTNeto
                If Dia = 31 Then un1M31.Text = TTNeto
                If Dia = 8 Then un1M08.Text = TTNeto
                If Dia = 16 Then un1M16.Text = TTNeto
                If Dia = 24 Then un1M24.Text = TTNeto
            Case 2, 5, 8, 11
                If Dia = 1 Then un2M01.Text = TTNeto
                If Dia = 9 Then un2M09.Text = TTNeto
                If Dia = 17 Then un2M17.Text = TTNeto
                If Dia = 25 Then un2M25.Text = TTNeto
                If Dia = 2 Then un2M02.Text = TTNeto
                If Dia = 10 Then un2M10.Text = TTNeto
                If Dia = 18 Then un2M18.Text = TTNeto
                If Dia = 26 Then un2M26.Text = TTNeto
                If Dia = 3 Then un2M03.Text = TTNeto
                If Dia = 11 Then un2M11.Text = TTNeto
                If Dia = 19 Then un2M19.Text = TTNeto
                If Dia = 27 Then un2M27.Text = TTNeto
                If Dia = 4 Then un2M04.Text = TTNeto
                If Dia = 12 Then un2M12.Text = TTNeto
                If Dia = 20 Then un2M20.Text = TTNeto
                If Dia = 28 Then un2M28.Text = TTNeto
                If Dia = 5 Then un2M05.Text = TTNeto
                If Dia = 13 Then un2M13.Text = TTNeto
                If Dia = 21 Then un2M21.Text = TTNeto
                If Dia = 29 Then un2M29.Text = TTNeto
                If Dia = 6 Then un2M06.Text = TTNeto
                If Dia = 14 Then un2M14.Text = TTNeto
                If Dia = 22 Then un2M22.Text = TTNeto
                If Dia = 30 Then un2M30.Text = TTNeto
                If Dia = 7 Then un2M07.Text = TTNeto
                If Dia = 15 Then un2M15.Text = TTNeto
                If Dia = 23 Then un2M23.Text = TTNeto
                If Dia = 31 Then un2M31.Text = TTNeto
                If Dia = 8 Then un2M08.Text = TTNeto
                If Dia = 16 Then un2M16.Text = TTNeto
                If Dia = 24 Then un2M24.Text = TTNeto
            Case 3, 6, 9, 12
                If Dia = 1 Then un3M01.Text = TTNeto
                If Dia = 9 Then un3M09.Text = TTNeto
                If Dia = 17 Then un3M17.Text = TTNeto
                If Dia = 25 Then un3M25.Text = TTNeto
                If Dia = 2 Then un3M02.Text = TTNeto
                If Dia = 10 Then un3M10.Text = TTNeto
                If Dia = 18 Then un3M18.Text = TTNeto
                If Dia = 26 Then un3M26.Text = TTNeto
                If Dia = 3 Then un3M03.Text = TTNeto
                If Dia = 11 Then un3M11.Text = TTNeto
                If Dia = 19 Then un3M19.Text = TTNeto
                If Dia = 27 Then un3M27.Text = TTNeto
                If Dia = 4 Then un3M04.Text = TTNeto
                If Dia = 12 Then un3M12.Text = TTNeto
                If Dia = 20 Then un3M20.Text = TTNeto
                If Dia = 28 Then un3M28.Text = TTNeto
                If Dia = 5 Then un3M05.Text = TTNeto
                If Dia = 13 Then un3M13.Text = TTNeto
                If Dia = 21 Then un3M21.Text = TTNeto
                If Dia = 29 Then un3M29.Text = TTNeto
                If Dia = 6 Then un3M06.Text = TTNeto
                If Dia = 14 Then un3M14.Text = TTNeto
                If Dia = 22 Then un3M22.Text = TTNeto
                If Dia = 30 Then un3M30.Text = TTNeto
                If Dia = 7 Then un3M07.Text = TTNeto
                If Dia = 15 Then un3M15.Text = TTNeto
                If Dia = 23 Then un3M23.Text = TTNeto
                If Dia = 31 Then un3M31.Text = TTNeto
                If Dia = 8 Then un3M08.Text = TTNeto
                If Dia = 16 Then un3M16.Text = TTNeto
                If Dia = 24 Then un3M24.Text = TTNeto
        End Select
    End Sub
    ''' <summary>
    ''' Sums the Medicare-subject, second Medicare-subject, Social Security-subject and tip amounts
    ''' from Nominas over a date range, then turns them into the four employer amounts and their
    ''' total. answer is reset to 0 so that 255 afterwards signals a failed query.
    ''' </summary>
    Public Sub GetCantidadPorMes()
        Database.ClearTotales941PR()
        answer = 0
        ' COALESCE makes an empty range return 0 instead of NULL, so the four assignments below
        ' never receive DBNull.
        sql = "SELECT COALESCE(SUM(TotSujMR),0) AS TDmr, COALESCE(SUM(TotSujMR2),0) AS TotSujMr2, COALESCE(SUM(TotSujSS),0) AS TsSS, COALESCE(SUM(Propinas),0) AS TPropinas FROM Nominas WHERE FechaNM>=@Desde AND FechaNM<@Hasta"
        Try
            Using cn As New MySqlConnection(ConnString)
                cn.Open()
                Using cm As New MySqlCommand(sql, cn)
                    ' Both bounds append "01" to valor1 and valor2. Desde is inclusive and Hasta
                    ' is exclusive, so a Hasta on the first of a later month covers everything
                    ' before that day.
                    cm.Parameters.AddWithValue("@Desde", valor1 + "01")
                    cm.Parameters.AddWithValue("@Hasta", valor2 + "01")
                    Using rd As MySqlDataReader = cm.ExecuteReader
                        If rd.Read Then
                            TDmr = rd.Item("TDmr")
                            TotSujMr2 = rd.Item("TotSujMr2")
                            TsSS = rd.Item("TsSS")
                            TPropinas = rd.Item("TPropinas")
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' On failure the method leaves before the calculations, so the tax fields keep
            ' whatever values they held before.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
        ' Each product is rounded to 2 decimals on its own, so the total below adds amounts
        ' already rounded to cents.
        TMedicaR = TDmr * pMedPat
        TMedicaR = Math.Round(TMedicaR, 2)
        ' This part uses the fixed multiplier 0.009 instead of a parameter. For example, 10000.00
        ' gives 90.00.
        TMedicaA = TotSujMr2 * 0.009
        TMedicaA = Math.Round(TMedicaA, 2)
        ' Tips are taken out of the Social Security base and charged as a separate line, both at
        ' pSSoPat. For example, TsSS 5000 and TPropinas 800 give a base of 4200 for TSegSocR and
        ' 800 for TSegSocA.
        valCal9 = TsSS - TPropinas
        TSegSocR = valCal9 * pSSoPat
        TSegSocR = Math.Round(TSegSocR, 2)
        TSegSocA = TPropinas * pSSoPat
        TSegSocA = Math.Round(TSegSocA, 2)
        ' Because the parts are rounded first, the total always equals the sum of the four
        ' displayed amounts.
        TSSMedAPagarR = TMedicaR + TMedicaA + TSegSocR + TSegSocA
    End Sub
    ''' <summary>
    ''' Counts distinct CodigoNm values in Nominas from the first day built from valor1 through the
    ''' quarter's end date. The result goes in DTemp, and answer is 255 on failure.
    ''' </summary>
    Private Sub NumeroEmpleados()
        answer = 0
        ' DTemp is cleared first, so a failed or empty query leaves a count of 0.
        DTemp = 0
        ' The checked quarter button sets the end date as the year plus a fixed month-day. If no
        ' button is checked, valor3 keeps its earlier value.
        If rbT1.Checked Then valor3 = AnoInUse + "0331"
        If rbT2.Checked Then valor3 = AnoInUse + "0630"
        If rbT3.Checked Then valor3 = AnoInUse + "0930"
        If rbT4.Checked Then valor3 = AnoInUse + "1231"
        ' The upper bound here uses <=, unlike the half-open range in GetCantidadPorMes, so
        ' payrolls dated on the quarter's last day are counted.
        sql = "SELECT COUNT(DISTINCT CodigoNm) AS Cnt FROM Nominas WHERE FechaNM>=@Desde AND FechaNM<=@Hasta"
        Try
            Using cn As New MySqlConnection(ConnString)
                cn.Open()
                Using cm As New MySqlCommand(sql, cn)
                    cm.Parameters.AddWithValue("@Desde", valor1 + "01")
                    cm.Parameters.AddWithValue("@Hasta", valor3)
                    Using rd As MySqlDataReader = cm.ExecuteReader
                        If rd.Read Then
                            DTemp = Val(rd.Item("Cnt").ToString)
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Unlike GetCantidadPorMes, the error message also shows the SQL text.
            RenvoDor.Show(sql & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Skipped while FlagStart is set or while answer is 156. Otherwise, a year change resets the
    ''' screen and clears all quarter buttons, so a quarter must be chosen again for the new year.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        If FlagStart Or answer = 156 Then Exit Sub
        AnoInUse = ComboBox1.Text
        ClearScreen()
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        ' ck9 appears only for 2025 and later. Its initial state comes from Compdata.ImpIng being
        ' 1.
        ck9.Visible = Val(AnoInUse) >= 2025
        If ck9.Visible Then ck9.Checked = (Compdata.ImpIng = 1)
        ck7.Visible = True
        ub5.Visible = True
        ' ck7 and ub5 are shown by default and hidden again for 2023 and earlier.
        If AnoInUse <= 2023 Then
            ck7.Visible = False
            ub5.Visible = False
        End If
        Me.Refresh()
        ' The chosen year is also kept in AnoDefault, separately from AnoInUse.
        AnoDefault = ComboBox1.Text
        un01.Focus()
    End Sub

    ''' <summary>
    ''' Checks the print date only while the box still has focus. An empty entry is left as it is.
    ''' Any rejected entry restores CurValue and returns focus to the box.
    ''' </summary>
    Private Sub mFecImp_Validated(sender As Object, e As EventArgs) Handles mFecImp.Validated
        If FlagStart Then Exit Sub
        If mFecImp.Focused Then
            f = mFecImp.Text
            If f = "" Then Exit Sub
            ' Only 6- or 8-character entries go on to the date checks.
            If Not Len(f) = 6 And Not (Len(f) = 8) Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
                Exit Sub
            End If
            ' VerificarFechaEsp reports through the shared tr field, while VerifyFechaFutura
            ' returns its code. In both, 255 means rejection. The format check runs before the
            ' future-date check.
            VerificarFechaEsp(f)
            If tr = 255 Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
                Exit Sub
            End If
            tr = VerifyFechaFutura(f)
            If tr = 255 Then
                mFecImp.Text = CurValue
                mFecImp.Focus()
                Exit Sub
            End If
            ' The entry is written back only after the length, format and future-date checks have
            ' all passed.
            mFecImp.Text = f
        End If
    End Sub

End Class
