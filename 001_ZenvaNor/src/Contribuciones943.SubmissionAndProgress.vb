Partial Public Class Contribuciones943
    Inherits System.Windows.Forms.Form

#Region "Counts and labels"
    ''' <summary>
    ''' Counts distinct CodigoNM values in Nominas whose FechaNM falls between AnoInUse followed by
    ''' 0101 and AnoInUse followed by 0331, so the range covers January through March as yyyyMMdd
    ''' strings, and shows the count in un54.
    ''' </summary>
    Private Sub GetEmpleados12Marzo()

        Sql = "SELECT COUNT(DISTINCT CodigoNM) AS Cnt FROM Nominas " &
            "Where FechaNM BETWEEN @Desde AND @Hasta"


        Dim connect As New MySqlConnector.MySqlConnection(ConnString)
        Dim command As MySqlConnector.MySqlCommand = connect.CreateCommand

        Try
            command.CommandText = Sql
            command.Parameters.AddWithValue("@Desde", AnoInUse & "0101")
            command.Parameters.AddWithValue("@Hasta", AnoInUse & "0331")
            connect.Open()
            ' The reader goes into the form-level field rd, which the Finally block closes.
            rd = command.ExecuteReader

            If rd.Read Then
                un54.Value = rd("Cnt")

            End If

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        Finally

            Try
                ' Errors from closing are swallowed, so the connection close below still runs.
                If Not rd Is Nothing Then If Not rd.IsClosed Then rd.Close()
            Catch
            End Try

            ' Any State other than Closed counts as True, so an open connection is closed.
            If connect.State Then connect.Close()

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Stamps the F943PR row for year i9 with today's date as yyyyMMdd and the submission number
    ''' sbn. FechaRad keeps the same day as MM-dd-yyyy.
    ''' </summary>
    Private Sub saveSubmission()

        Try
            c = Date.Now.ToString("yyyyMMdd")

            FechaRad = Date.Now.ToString("MM-dd-yyyy")

            ' If sbn is Nothing, an empty string is stored.
            Sql = "UPDATE F943PR SET pFecRad='" & c & "', pNumSbn='" & MySqlConnector.MySqlHelper.EscapeString(If(sbn, "")) & "' WHERE p9Ano='" & i9 & "'"

            ExecuteSQLCmd(Sql)

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

    End Sub


#Region "PantallaProceso"

    ''' <summary>
    ''' Shows the progress indicators and disables ub16 while they are visible.
    ''' </summary>
    Private Sub TurnOnPantallaProcesoEfile()

        ub15.Visible = True
        lbImpPla.Visible = True
        lbSum1.Visible = True
        lbSum1ID.Visible = True
        ub16.Enabled = False


    End Sub

    ''' <summary>
    ''' Undoes TurnOnPantallaProcesoEfile, then enables, shows and raises Panel3, which the Turn On
    ''' method does not change.
    ''' </summary>
    Private Sub TurnOffPantallaProcesoEfile()

        ub15.Visible = False
        lbImpPla.Visible = False
        lbSum1.Visible = False
        lbSum1ID.Visible = False

        ub16.Enabled = True
        Panel3.Enabled = True
        Panel3.Visible = True
        Panel3.BringToFront()

    End Sub

#End Region

End Class
