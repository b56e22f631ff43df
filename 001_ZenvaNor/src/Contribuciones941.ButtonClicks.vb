Partial Public Class Contribuciones941
    Inherits System.Windows.Forms.Form

    Private Sub ub3_Click(sender As Object, e As EventArgs) Handles ub3.Click
        ' i2 ends up holding the number of the checked quarter, which is passed as the Trim
        ' parameter below.
        If rbT1.Checked = True Then i2 = 1
        If rbT2.Checked = True Then i2 = 2
        If rbT3.Checked = True Then i2 = 3
        If rbT4.Checked = True Then i2 = 4

        ' Ordering by FechaPago keeps the deposit fields in date order, so un01 is always the
        ' earliest deposit of the quarter.
        sql = "SELECT * FROM PagosPlanillas WHERE Forma='1' AND Ano=@Ano AND Trim=@Trim ORDER BY FechaPago"
        Using conTest As New MySqlConnector.MySqlConnection(ConnString)
            conTest.Open()
            Using comtest As New MySqlConnector.MySqlCommand(sql, conTest)
                comtest.Parameters.AddWithValue("@Ano", AnoInUse)
                comtest.Parameters.AddWithValue("@Trim", CStr(i2))
                Using reader As MySqlConnector.MySqlDataReader = comtest.ExecuteReader()
                    ' Each Read moves one row forward, so these fifteen lines fill the fields in
                    ' order and stop filling once the rows run out. For example, 18 rows fill un01
                    ' to un15, and rows 16 to 18 are summed below.
                    un01.Value = 0 : un02.Value = 0 : un03.Value = 0 : un04.Value = 0 : un05.Value = 0 : un06.Value = 0 : un07.Value = 0 : un08.Value = 0 : un09.Value = 0 : un10.Value = 0 : un11.Value = 0 : un12.Value = 0 : un13.Value = 0 : un14.Value = 0 : un15.Value = 0
                    If reader.Read Then un01.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un02.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un03.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un04.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un05.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un06.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un07.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un08.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un09.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un10.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un11.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un12.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un13.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un14.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    If reader.Read Then un15.Value = FormatNumber(reader.Item("Cantidad"), 2)
                    ' The extra total is cleared and the notice label hidden before summing, so
                    ' the label appears only when this quarter has more than fifteen deposits.
                    valcal = 0 : Label56.Visible = False : un16.Value = 0

                    While reader.Read
                        valcal = valcal + FormatNumber(reader.Item("Cantidad"), 2)
                    End While

                    ' In a single-line If, both statements after Then depend on the condition, so
                    ' un16 and Label56 change together only when extra deposits exist.
                    If valcal > 0 Then un16.Value = FormatNumber(valcal, 2) : Label56.Visible = True

                End Using
            End Using
        End Using

        ' Called only after all deposit fields have been loaded.
        BalanceOReintegro()

    End Sub

    Private Sub ub4_Click(sender As Object, e As EventArgs) Handles ub4.Click
        ' The form is disposed before the main screen is shown again.
        Me.Dispose()
        MdiMain.MostrarPantallaPrincipal()
    End Sub

    Private Sub ub5_Click(sender As Object, e As EventArgs) Handles ub5.Click

        ' E-filing is blocked with the AunNoListoEFile941PR message when Modv(2) is "1" and SiWpd
        ' is False.
        If Modv(2) = "1" And SiWpd = False Then
            MsgId = "AunNoListoEFile941PR" : ErrMsgDialog.ShowDialog() : Exit Sub
        End If

        ' A quarter must be chosen first, because the tax period dates below depend on it.
        If rbT1.Checked = False And rbT2.Checked = False And rbT3.Checked = False And rbT4.Checked = False Then
            MsgId = "EscojaTrimPrimero" : ErrMsgDialog.ShowDialog() : Exit Sub
        End If

        VerificarTodoReadyParaEfile()
        ' When answer comes back as Keys.F2, the e-file run stops here.
        If answer = Keys.F2 Then Exit Sub
        ' Scrolls the form back to its top-left corner before the e-file steps continue.
        Me.AutoScrollPosition = New System.Drawing.Point(0, 0)

        ' This path sets FlagM to 2, while ub12 sets it to 1 for the same sequence.
        FlagM = 2

        If rbT1.Checked = True Then
            ' The period is built as year-month-day text from AnoInUse. For example, rbT2 gives
            ' AnoInUse-04-01 through AnoInUse-06-30.
            taxPeriodBeg = AnoInUse & "-01-01" : taxPeriodEnd = AnoInUse & "-03-31"
        ElseIf rbT2.Checked = True Then
            taxPeriodBeg = AnoInUse & "-04-01" : taxPeriodEnd = AnoInUse & "-06-30"
        ElseIf rbT3.Checked = True Then
            taxPeriodBeg = AnoInUse & "-07-01" : taxPeriodEnd = AnoInUse & "-09-30"
        ElseIf rbT4.Checked = True Then
            taxPeriodBeg = AnoInUse & "-10-01" : taxPeriodEnd = AnoInUse & "-12-31"
        Else
            Me.Focus() : Exit Sub
        End If

110:    If ck7.Checked = True Then
            ' FlagStart stays True while the bank panel is being filled and is set back to False
            ' before every exit from this branch.
            FlagStart = True
            ' Any failure while reading saved bank data is swallowed, so the code falls through to
            ' show an empty bank panel.
            Try
                Using Conx As New MySqlConnector.MySqlConnection(ConnString)
                    Conx.Open()
                    Using Comx As New MySqlConnector.MySqlCommand("SELECT * FROM F94XBanco", Conx)
                        Using readerx As MySqlConnector.MySqlDataReader = Comx.ExecuteReader()
                            ' Only the first row of F94XBanco is used. When it exists, its values
                            ' prefill the panel, and the method exits so that ub16 has to continue
                            ' the filing.
                            If readerx.Read Then
                                tbRuta.Text = readerx.Item("pTRuta")
                                tbBanco.Text = readerx.Item("pTBanco")
                                b = readerx.Item("pTipo")
                                un76.Value = readerx.Item("pTPago")
                                lbCant.Text = FormatCurrency(un35.Value)
                                Panel9.Visible = True : Panel9.BringToFront() : tbRuta.Focus()
                                FlagStart = False
                                Exit Sub
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As Exception
            End Try

            ' With no saved bank row, the panel opens blank and shows the un35 amount as currency.
            Panel9.Visible = True : Panel9.BringToFront() : tbRuta.Text = "" : tbBanco.Text = "" : lbCant.Text = FormatCurrency(un35.Value)
            FlagStart = False
            Exit Sub
        End If

        SetToContinueEFile()

    End Sub

    Private Sub ub9_Click(sender As Object, e As EventArgs) Handles ub9.Click
        ' answer is reset after processing so a leftover Keys.F2 does not stop the next run.
        ProcessEFile() : answer = 0 : Me.UseWaitCursor = False
    End Sub

    Private Sub ub10_Click(sender As Object, e As EventArgs) Handles ub10.Click
        ' Closes Panel3 and gives control back to Panel5.
        Me.Panel3.Enabled = False : Me.Panel3.Visible = False : Me.Panel5.Enabled = True
    End Sub

    Private Sub ub12_Click(sender As Object, e As EventArgs) Handles ub12.Click
        ' Same sequence as ub5 but with FlagM set to 1. It skips the Modv and quarter checks and
        ' does not reset the scroll position.
        VerificarTodoReadyParaEfile()
        If answer = Keys.F2 Then Exit Sub
        FlagM = 1

        If rbT1.Checked = True Then
            taxPeriodBeg = AnoInUse & "-01-01" : taxPeriodEnd = AnoInUse & "-03-31"
        ElseIf rbT2.Checked = True Then
            taxPeriodBeg = AnoInUse & "-04-01" : taxPeriodEnd = AnoInUse & "-06-30"
        ElseIf rbT3.Checked = True Then
            taxPeriodBeg = AnoInUse & "-07-01" : taxPeriodEnd = AnoInUse & "-09-30"
        ElseIf rbT4.Checked = True Then
            taxPeriodBeg = AnoInUse & "-10-01" : taxPeriodEnd = AnoInUse & "-12-31"
        Else
            Me.Focus() : Exit Sub
        End If

110:    If ck7.Checked = True Then
            FlagStart = True
            Try
                Using Conx As New MySqlConnector.MySqlConnection(ConnString)
                    Conx.Open()
                    Using Comx As New MySqlConnector.MySqlCommand("SELECT * FROM F94XBanco", Conx)
                        Using readerx As MySqlConnector.MySqlDataReader = Comx.ExecuteReader()
                            If readerx.Read Then
                                tbRuta.Text = readerx.Item("pTRuta")
                                tbBanco.Text = readerx.Item("pTBanco")
                                b = readerx.Item("pTipo")
                                un76.Value = readerx.Item("pTPago")
                                ' Here lbCant gets the raw un35 value, with no currency
                                ' formatting.
                                lbCant.Text = un35.Value
                                Panel9.Visible = True : Panel9.BringToFront() : tbRuta.Focus()
                                FlagStart = False
                                Exit Sub
                            End If
                        End Using
                    End Using
                End Using
            Catch ex As Exception
            End Try

            Panel9.Visible = True : Panel9.BringToFront() : tbRuta.Text = "" : tbBanco.Text = "" : lbCant.Text = un35.Value
            FlagStart = False
            Exit Sub
        End If

        SetToContinueEFile()
    End Sub

    Private Sub ub13_Click(sender As Object, e As EventArgs) Handles ub13.Click
        ' Acceptance of the disclaimer is saved through CompdataXmlSaveNormal before Panel6 is
        ' hidden.
        Compdata.EFileDisclaimer = True
        CompdataXmlSaveNormal()
        Me.Panel6.Visible = False : Panel6.Enabled = False
    End Sub

    Private Sub ub14_Click(sender As Object, e As EventArgs) Handles ub14.Click
        ' Closes both Panel6 and Panel3 without saving the disclaimer flag.
        Me.Panel6.Visible = False : Panel6.Enabled = False
        Me.Panel3.Enabled = False : Me.Panel3.Visible = False : Me.Panel5.Enabled = True
    End Sub

    Private Sub ub15_Click(sender As Object, e As EventArgs) Handles ub15.Click
        ' valor and FormToPrint must be set before Imprimir opens, because the print dialog is
        ' chosen through these shared values.
        valor = "Planilla de Seguro Social 941" : FormToPrint = "Print941PR" : Imprimir.ShowDialog()
    End Sub

    Private Sub ub16_Click(sender As Object, e As EventArgs) Handles ub16.Click
        ' Bank details are saved before the panel closes. This button is the way from Panel9 into
        ' SetToContinueEFile.
        SaveDatosBanco()

        Panel9.Visible = False : SetToContinueEFile()
    End Sub

    Private Sub ub18_Click(sender As Object, e As EventArgs) Handles ub18.Click
        ' Unchecking ck7 means the next e-file run skips the bank panel entirely.
        Panel9.Visible = False : ck7.Checked = False
    End Sub

    Private Sub ub19_Click(sender As Object, e As EventArgs) Handles ub19.Click
        ' Clears the bank fields and resets the account type choice to rb1 and the amount to 0.
        tbRuta.Text = "" : tbBanco.Text = "" : rb1.Checked = True : un76.Value = 0 : tbRuta.Focus()
    End Sub

    Private Sub ub20_Click(sender As Object, e As EventArgs) Handles ub20.Click
        MsgId = "EFileInstr" : ErrMsgDialog.ShowDialog()
    End Sub

    Private Sub ub21_Click(sender As Object, e As EventArgs) Handles ub21.Click
        ' Uses the same valor and FormToPrint handoff as ub15, but selects the signature
        ' authorization form.
        valor = "Forma 8879 EMP" : FormToPrint = "PrintEMP8879" : Imprimir.ShowDialog()
    End Sub

    Private Sub ub22_Click(sender As Object, e As EventArgs) Handles ub22.Click
        ' ub22 and ub23 do the same thing: they hide Label162 and request the number again with
        ' FlagM set to 2.
        Me.Label162.Visible = False : FlagM = 2 : GetNumAgain()
    End Sub

    Private Sub ub23_Click(sender As Object, e As EventArgs) Handles ub23.Click
        Me.Label162.Visible = False : FlagM = 2 : GetNumAgain()
    End Sub

End Class
