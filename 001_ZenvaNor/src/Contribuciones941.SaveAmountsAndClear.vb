Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Security.Cryptography
Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector

Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the screen's amounts, deposits and refund bank data to the F941PR row keyed by
    ''' Variables.i9. While ec is False it first checks whether that row exists; if not, it inserts
    ''' one and returns without running the update. Otherwise it updates the row and sets tv, so
    ''' repeated calls do nothing until tv is cleared again, as SumOther does on each key release.
    ''' </summary>
    Private Sub saveAmounts()

        ' Account type defaults to "1" and becomes "2" only when rbR02 is checked and the routing
        ' box has non-blank text; rbR02 with an empty routing box still stores "1".
        Dim tipoCta As String = "1"

        If rbR01.Checked And tbRutaRem.Text.Trim <> "" Then tipoCta = "1"
        If rbR02.Checked And tbRutaRem.Text.Trim <> "" Then tipoCta = "2"

        ' Exits when tv is set: the last update already wrote the values and no handled key has
        ' been released since.
        If tv Then Exit Sub

        ' p9Esp is stored as "1" when rbE2 is checked and "0" otherwise; saveSubmission
        ' repeats the same rule.
        Variables.b1 = "0"
        If rbE2.Checked Then Variables.b1 = "1"

        If Not ec Then

            Dim existe As Boolean = False
            ' Any matching row makes ExecuteScalar non-null; with no match it returns Nothing, so
            ' existe stays False.
            Database.sql = "SELECT 1 FROM F941PR WHERE p9TrmAno=@trmAno LIMIT 1"
            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlCommand(Database.sql, conn)
                    cmd.Parameters.AddWithValue("@trmAno", CStr(Variables.i9))
                    existe = cmd.ExecuteScalar() IsNot Nothing
                End Using
            End Using

            If Not existe Then
                Try
                    ' The new row gets p9Reem as '0' and blank submission date, confirmation and
                    ' submission number; saveSubmission fills the last three, and p9Reem comes
                    ' from the refund options only in the update below.
                    Database.sql = "INSERT INTO F941PR (p9TrmAno, p9Esp, p9Amt01, p9Amt02, p9Amt03, p9Amt04, p9Amt05, p9Amt06, p9Amt07, p9Amt08, p9Amt09, p9Amt10, " &
                        "p9Amt11, p9Amt12, p9Amt13, p9Amt14, p9Amt15, p9Amt16, p9Amt17, p9Amt18, p9Amt19, p9Amt20, p9Dep01, p9Dep02, p9Dep03, p9Dep04, p9Dep05, " &
                        "p9Dep06, p9Dep07, p9Dep08, p9Dep09, p9Dep10, p9Dep11, p9Dep12, p9Dep13, p9Dep14, p9Dep15, p9Dep16, p9Reem, pFecRad, pNumConf, pNumSub, " &
                        "pCtaRem, pRutRem, pTipCta) VALUES(@trmAno, @esp, " &
                        "@amt01, @amt02, @amt03, @amt04, @amt05, @amt06, @amt07, @amt08, @amt09, @amt10, " &
                        "@amt11, @amt12, @amt13, @amt14, @amt15, @amt16, @amt17, @amt18, @amt19, @amt20, " &
                        "@dep01, @dep02, @dep03, @dep04, @dep05, @dep06, @dep07, @dep08, " &
                        "@dep09, @dep10, @dep11, @dep12, @dep13, @dep14, @dep15, @dep16, " &
                        "'0', '', '', '', @ctaRem, @rutRem, @tipCta)"

                    Using conn As New MySqlConnection(ConnString)
                        conn.Open()
                        Using cmd As New MySqlCommand(Database.sql, conn)
                            cmd.Parameters.AddWithValue("@trmAno", CStr(Variables.i9))
                            cmd.Parameters.AddWithValue("@esp", AsText(Variables.b1))
                            ' Adds @amt01 to @amt20 and @dep01 to @dep16, which this statement
                            ' must name exactly, since each added parameter has to match a
                            ' placeholder in the SQL text.
                            AddAmountParameters(cmd)
                            cmd.Parameters.AddWithValue("@ctaRem", tbCtaRem.Text.Trim)
                            cmd.Parameters.AddWithValue("@rutRem", tbRutaRem.Text.Trim)
                            cmd.Parameters.AddWithValue("@tipCta", tipoCta)
                            cmd.ExecuteNonQuery()
                        End Using
                    End Using
                    Variables.answer = 0

                Catch ex As Exception
                    RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                    ' A failed insert is shown to the user and not rethrown; the method leaves ec
                    ' cleared and leaves.
                    Variables.answer = 137
                End Try

                ' Once ec is set, later calls skip the existence check and go straight to the
                ' update.
                ec = True
                If Variables.answer = 137 Then ec = False
                Variables.answer = 0
                Exit Sub
            End If
        End If

        '''''''''''''''''''DEVOLUCION'''''''''''''''''''''''''''
220:    Variables.ib = "0"
        ' rbA2 is tested last, so if both options are checked the value is "2"; with neither it
        ' stays "0".
        If rbA1.checked = True Then
            Variables.ib = "1"
        End If
        If rbA2.checked = True Then
            Variables.ib = "2"
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Database.sql = "UPDATE F941PR Set p9Esp=@esp, p9Amt01=@amt01, p9Amt02=@amt02, p9Amt03=@amt03, " &
            "p9Amt04=@amt04, p9Amt05=@amt05, p9Amt06=@amt06, p9Amt07=@amt07, p9Amt08=@amt08, " &
            "p9Amt09=@amt09, p9Amt10=@amt10, p9Amt11=@amt11, p9Amt12=@amt12, p9Amt13=@amt13, " &
            "p9Amt14=@amt14, p9Amt15=@amt15, p9Amt16=@amt16, p9Amt17=@amt17, p9Amt18=@amt18, " &
            "p9Amt19=@amt19, p9Amt20=@amt20, p9Dep01=@dep01, p9Dep02=@dep02, p9Dep03=@dep03, " &
            "p9Dep04=@dep04, p9Dep05=@dep05, p9Dep06=@dep06, p9Dep07=@dep07, p9Dep08=@dep08, " &
            "p9Dep09=@dep09, p9Dep10=@dep10, p9Dep11=@dep11, p9Dep12=@dep12, p9Dep13=@dep13, " &
            "p9Dep14=@dep14, p9Dep15=@dep15, p9Dep16=@dep16, pRutRem=@rutRem, " &
            "pCtaRem=@ctaRem, " &
            "pTipCta=@tipCta, p9Reem=@reem WHERE p9TrmAno=@trmAno"

        ' Unlike the insert, the update has no Try, so a database error here reaches the caller
        ' and tv is not set.
        Using conn As New MySqlConnection(ConnString)
            conn.Open()
            Using cmd As New MySqlCommand(Database.sql, conn)
                cmd.Parameters.AddWithValue("@esp", AsText(Variables.b1))
                AddAmountParameters(cmd)
                cmd.Parameters.AddWithValue("@rutRem", tbRutaRem.Text.Trim)
                cmd.Parameters.AddWithValue("@ctaRem", tbCtaRem.Text.Trim)
                cmd.Parameters.AddWithValue("@tipCta", tipoCta)
                cmd.Parameters.AddWithValue("@reem", AsText(Variables.ib))
                cmd.Parameters.AddWithValue("@trmAno", CStr(Variables.i9))
                cmd.ExecuteNonQuery()
            End Using
        End Using

        ' Set only after the update completes, blocking further writes until tv is cleared.
        tv = True

    End Sub

    Private Sub AddAmountParameters(cmd As MySqlCommand)
        Dim amounts() As Object = {un43.Value, un44.Value, un28.Value, un29.Value, un30.Value, un49.Value, un50.Value,
            un51.Value, un54.Value, un60.Value, un61.Value, un63.Value, un65.Value, un66.Value, un67.Value, un68.Value,
            un69.Value, un70.Value, un71.Value, un74.Value}
        For i As Integer = 0 To amounts.Length - 1
            ' ToString("00") pads to two digits: i = 8 gives "09", producing @amt09.
            cmd.Parameters.AddWithValue("@amt" & (i + 1).ToString("00"), AsText(amounts(i)))
        Next
        Dim deposits() As Object = {un01.Value, un02.Value, un03.Value, un04.Value, un05.Value, un06.Value, un07.Value,
            un08.Value, un09.Value, un10.Value, un11.Value, un12.Value, un13.Value, un14.Value, un15.Value, un16.Value}
        For i As Integer = 0 To deposits.Length - 1
            cmd.Parameters.AddWithValue("@dep" & (i + 1).ToString("00"), AsText(deposits(i)))
        Next
    End Sub

    ''' <summary>
    ''' Concatenating with an empty string turns Nothing into "" instead of failing, and formats
    ''' numbers with the current culture, so a null editor value is stored as an empty string.
    ''' </summary>
    Private Shared Function AsText(value As Object) As String
        Return "" & value
    End Function

    ''' <summary>
    ''' Stamps the row for Variables.i9 with today's date, the confirmation and submission numbers
    ''' held by EFile, and the current p9Esp choice. It only updates: if no row exists, nothing
    ''' changes and no error is raised. Errors are shown and swallowed.
    ''' </summary>
    Private Sub saveSubmission()

        Try

            Variables.b1 = "0"
            If rbE2.Checked Then Variables.b1 = "1"

            'actualiza los espacios de fecha de sometimiento, confirmacion y referencia
            Variables.c = DateTime.Now.ToString("yyyyMMdd")

            ' FechaRad gets month-day-year with dashes; the database receives the yyyyMMdd form
            ' held in Variables.c instead.
            FechaRad = DateTime.Now.ToString("MM-dd-yyyy")

            Database.sql = "UPDATE F941PR SET pFecRad=@fecRad, pNumConf=@numConf, pNumSub=@numSub, p9Esp=@esp " &
                "WHERE p9TrmAno=@trmAno"

            Using conn As New MySqlConnection(ConnString)
                conn.Open()
                Using cmd As New MySqlCommand(Database.sql, conn)
                    cmd.Parameters.AddWithValue("@fecRad", AsText(Variables.c))
                    cmd.Parameters.AddWithValue("@numConf", AsText(EFile.ConfirmNum))
                    cmd.Parameters.AddWithValue("@numSub", AsText(EFile.sbn))
                    cmd.Parameters.AddWithValue("@esp", AsText(Variables.b1))
                    cmd.Parameters.AddWithValue("@trmAno", CStr(Variables.i9))
                    cmd.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
        End Try

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Return_KeyDown(sender As Object, e As KeyEventArgs) Handles un06.KeyDown, un05.KeyDown,
            un30.KeyDown, un29.KeyDown, un28.KeyDown, un01.KeyDown, un20.KeyDown, un02.KeyDown,
            un21.KeyDown, un19.KeyDown, un22.KeyDown, un23.KeyDown, un07.KeyDown, un08.KeyDown,
            un09.KeyDown, un10.KeyDown, un11.KeyDown, un38.KeyDown, un37.KeyDown, un12.KeyDown,
            un16.KeyDown, un15.KeyDown, un14.KeyDown, un13.KeyDown, un03.KeyDown, un04.KeyDown, un74.KeyDown, un41.KeyDown

        ' Delete resets the editor to zero and moves on. sender is typed Object, so value and text
        ' are resolved at run time and a control without them would fail there.
        If e.KeyCode = Keys.Delete Then
            sender.value = "0"
            SendKeys.Send("{TAB}")
        Else
            ' A text of just "." is turned into 0 so a bare decimal point is not left in the
            ' editor.
            If Trim(sender.text) = "." Then
                sender.value = 0
            End If
            If e.KeyCode = Keys.Return Then
                ' The sent Tab makes Enter advance focus to the next control in tab order.
                SendKeys.Send("{TAB}")
            End If
        End If

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub SumOther(sender As Object, e As KeyEventArgs) Handles un72.KeyUp, un49.KeyUp, un52.KeyUp,
          un30.KeyUp, un29.KeyUp, un28.KeyUp, un74.KeyUp
        'Cada vez que el usuario suelta una tecla, limpia tv y llama BalanceOReintegro

        tv = False
        ' With tv just cleared, the next saveAmounts call writes again after this recalculation.
        BalanceOReintegro()

    End Sub

    ''' <summary>
    ''' Controls lists only direct children, so the form, Panel1 and Panel5 are each walked for
    ''' numeric editors; editors nested in other containers are not reset by these loops.
    ''' </summary>
    Private Sub ClearScreen()
        For Each aCtrl As Control In Me.Controls
            If TypeOf aCtrl Is UltraNumericEditor Then
                CType(aCtrl, UltraNumericEditor).Value = 0
            End If
        Next
        For Each aCtrl As Control In Panel1.Controls
            If TypeOf aCtrl Is UltraNumericEditor Then
                CType(aCtrl, UltraNumericEditor).Value = 0
            End If
        Next
        For Each aCtrl As Control In Panel5.Controls
            If TypeOf aCtrl Is UltraNumericEditor Then
                CType(aCtrl, UltraNumericEditor).Value = 0
            End If
        Next
        'clear local controls
        mImpPla.Text = ""
        ' With both refund options unchecked a later saveAmounts stores p9Reem as "0", and with
        ' both account types unchecked the account type stays at its default "1".
        rbA1.checked = False
        rbA2.checked = False
        tbRutaRem.Text = ""
        tbCtaRem.Text = ""
        rbR01.Checked = False
        rbR02.Checked = False
    End Sub

    Private Sub SetOffOrOnInputControl()

        ' Puts the submission labels back to the not-yet-submitted state and hides the submitted
        ' marker.
        lbNumSom.Text = "No Sometida aún"
        lbNumSomN.Text = ""
        lbSometida.Visible = False

    End Sub

    ''' <summary>
    ''' Zeros three sets of 31 editors, un1M, un2M and un3M numbered 01 to 31, 93 values in all.
    ''' </summary>
    Private Sub ClearAnejoBScr()

        un1M01.Value = 0
        un1M02.Value = 0
        un1M03.Value = 0
        un1M04.Value = 0
        un1M05.Value = 0
        un1M06.Value = 0
        un1M07.Value = 0
        un1M08.Value = 0
        un1M09.Value = 0
        un1M10.Value = 0
        un1M11.Value = 0
        un1M12.Value = 0
        un1M13.Value = 0
        un1M14.Value = 0
        un1M15.Value = 0
        un1M16.Value = 0
        un1M17.Value = 0
        un1M18.Value = 0
        un1M19.Value = 0
        un1M20.Value = 0
        un1M21.Value = 0
        un1M22.Value = 0
        un1M23.Value = 0
        un1M24.Value = 0
        un1M25.Value = 0
        un1M26.Value = 0
        un1M27.Value = 0
        un1M28.Value = 0
        un1M29.Value = 0
        un1M30.Value = 0
        un1M31.Value = 0

        un2M01.Value = 0
        un2M02.Value = 0
        un2M03.Value = 0
        un2M04.Value = 0
        un2M05.Value = 0
        un2M06.Value = 0
        un2M07.Value = 0
        un2M08.Value = 0
        un2M09.Value = 0
        un2M10.Value = 0
        un2M11.Value = 0
        un2M12.Value = 0
        un2M13.Value = 0
        un2M14.Value = 0
        un2M15.Value = 0
        un2M16.Value = 0
        un2M17.Value = 0
        un2M18.Value = 0
        un2M19.Value = 0
        un2M20.Value = 0
        un2M21.Value = 0
        un2M22.Value = 0
        un2M23.Value = 0
        un2M24.Value = 0
        un2M25.Value = 0
        un2M26.Value = 0
        un2M27.Value = 0
        un2M28.Value = 0
        un2M29.Value = 0
        un2M30.Value = 0
        un2M31.Value = 0

        un3M01.Value = 0
        un3M02.Value = 0
        un3M03.Value = 0
        un3M04.Value = 0
        un3M05.Value = 0
        un3M06.Value = 0
        un3M07.Value = 0
        un3M08.Value = 0
        un3M09.Value = 0
        un3M10.Value = 0
        un3M11.Value = 0
        un3M12.Value = 0
        un3M13.Value = 0
        un3M14.Value = 0
        un3M15.Value = 0
        un3M16.Value = 0
        un3M17.Value = 0
        un3M18.Value = 0
        un3M19.Value = 0
        un3M20.Value = 0
        un3M21.Value = 0
        un3M22.Value = 0
        un3M23.Value = 0
        un3M24.Value = 0
        un3M25.Value = 0
        un3M26.Value = 0
        un3M27.Value = 0
        un3M28.Value = 0
        un3M29.Value = 0
        un3M30.Value = 0
        un3M31.Value = 0

    End Sub

    Private Sub rbF1_Click(sender As Object, e As EventArgs) Handles rbF1.Click
        'Si en algún momento durante esta corrida se usó la opcion de imprimir para el Agente de Cotización entonces
        'el estado de corrida de Impresión para el patrono se pone en cero.
        FilesDef.Compdata.ssImpPersCont = 0
        ' The reset is saved in the same click through the company-data save routine.
        FilesDef.CompdataXmlSaveNormal()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

End Class
