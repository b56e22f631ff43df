Imports MySqlConnector

Partial Class CrearEditarComp

    ''' <summary>
    ''' Checks the company data before it is saved. On the first fault it shows its message and
    ''' leaves answer = 22: no name (CENombreCompEntrar); a postal or a physical address without
    ''' its first line, town, country or zip (CEFaltaAlgoDirP / CEFaltaAlgoDirF); an e-mail that is
    ''' given but badly formed (CEFaltaEmail); a rate or maximum that is empty or not a number
    ''' (CEFaltaPorciento).
    ''' </summary>
    Private Sub VerifyComplete()
        Dim id As String = ""
        If tbNomCom.Text.Trim() = "" Then
            id = "CENombreCompEntrar"
        ElseIf tbDirP1.Text.Trim() = "" OrElse tbMunP.Text.Trim() = "" OrElse tbPaisP.Text.Trim() = "" OrElse Trim(UltraCombo1.Text) = "" Then
            id = "CEFaltaAlgoDirP"
        ElseIf tbDirF1.Text.Trim() = "" OrElse tbMunF.Text.Trim() = "" OrElse tbPaisF.Text.Trim() = "" OrElse Trim(UltraCombo2.Text) = "" Then
            id = "CEFaltaAlgoDirF"
        ElseIf tbEmail.Text.Trim() <> "" AndAlso Not AimFunctions.EmailAddressCheck(tbEmail.Text) Then
            id = "CEFaltaEmail"
        Else
            For Each t As TextBox In {tbPorcSSE, tbPorcSSP, tbPorcMedE, tbPorcMedP, tbPorcIncE, tbPorcIncP, tbSegChof, tbMaxSS, tbMaxDes, tbMaxInc}
                If Not IsNumeric(t.Text.Trim()) Then id = "CEFaltaPorciento" : Exit For
            Next
        End If
        If id = "" Then Exit Sub
        MsgId = id
        ShowErrorDialog(Me)
        answer = 22
    End Sub

    ''' <summary>
    ''' Loads the rates and maximums of the company's latest PMDat row into the p* globals and
    ''' shows them in the same form as SetActualValuesAsYear. Without a row nothing changes.
    ''' </summary>
    Private Sub ReadPorcientos()
        Using conn As New MySqlConnection(Database.GetMariaDBConnString())
            Using cmd As New MySqlCommand("SELECT * FROM PMDat ORDER BY PMFecha DESC LIMIT 1", conn)
                conn.Open()
                Using rd As MySqlDataReader = cmd.ExecuteReader()
                    If Not rd.Read() Then Exit Sub
                    Variables.pSE = Val(rd("PMPssE").ToString()) : Variables.pSP = Val(rd("PMPssP").ToString())
                    Variables.pME = Val(rd("PMPMeE").ToString()) : Variables.pMP = Val(rd("PMPMeP").ToString())
                    Variables.pIE = Val(rd("PMPIcE").ToString()) : Variables.pIP = Val(rd("PMPIcP").ToString())
                    Variables.pDE = Val(rd("PDesEst").ToString()) : Variables.pDF = Val(rd("PDesFed").ToString())
                    Variables.pSC = Val(rd("PMPSch").ToString())
                    Variables.pMaxSS = Val(rd("PMMSSo").ToString()) : Variables.pMaxDes = Val(rd("PMMDes").ToString())
                    Variables.pMaxInc = Val(rd("PMMInc").ToString()) : Variables.pBono = Val(rd("PMMBono").ToString())
                End Using
            End Using
        End Using
        tbPorcSSE.Text = Format(Variables.pSE, "0.0000")
        tbPorcSSP.Text = Format(Variables.pSP, "0.0000")
        tbPorcMedE.Text = Format(Variables.pME, "0.0000")
        tbPorcMedP.Text = Format(Variables.pMP, "0.0000")
        tbPorcIncE.Text = Format(Variables.pIE, "0.0000")
        tbPorcIncP.Text = Format(Variables.pIP, "0.0000")
        tbPorcDesE.Text = Format(Variables.pDE, "0.0000")
        tbPorcDesF.Text = Format(Variables.pDF, "0.0000")
        tbSegChof.Text = Format(Variables.pSC, "0.0000")
        tbMaxSS.Text = FormatNumber(Variables.pMaxSS, 0)
        tbMaxDes.Text = FormatNumber(Variables.pMaxDes, 0)
        tbMaxInc.Text = FormatNumber(Variables.pMaxInc, 0)
        tbMaxBono.Text = FormatNumber(Variables.pBono, 2, TriState.True, TriState.False, TriState.False)
    End Sub

End Class
