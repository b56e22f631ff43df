Imports System.IO
Imports System.Runtime.CompilerServices
Imports ZenvaNor

' E-file of the 941: after the quarter is computed, ub12 (test transmission) checks the return is ready
' and opens the transmission panel, ub9 builds manifest and submission XML, sends them through
' IRSComApi to the IRS relay (the stand-in on 127.0.0.1 that stubs/servers/start.sh starts) and waits for
' the acknowledgement, whose receipt is shown and stamped on the quarter's F941PR row.
Public Class EFileTests

    Private Shared Function ServersData(<CallerFilePath> Optional source As String = "") As String
        Dim FromEnv As String = Environment.GetEnvironmentVariable("ZENVANOR_SERVERS_DATA")
        If Not String.IsNullOrEmpty(FromEnv) Then Return FromEnv
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(source), "..", "..", "stubs", "servers", "data"))
    End Function

    <Fact>
    Public Sub Quarter941IsTransmittedAndItsReceiptStamped()
        NewTaxCompany()
        ' An ampersand in the signer's title goes into the return escaped, so the relay can read it.
        Exec("UPDATE `" & TaxDb & "`.SysData SET PerPosicion='CONTABILIDAD & NOMINAS'")
        AddEmployee("E1", "ANA", "PEREZ", "581000001")
        AddPayroll("E1", "20260109", 1000D)
        AddPayroll("E1", "20260206", 1000D)

        Dim Seen As New List(Of String)
        Using NoteMessages(Seen)
            Try
                Variables.flg941 = 0
                Variables.AnoDefault = ""
                Dim F = OpenFromRibbon(Of Contribuciones941)("tool941PR")
                Assert.NotNull(F)
                Assert.True(WaitFor(Function() F.ComboBox1.Items.Count > 0, 10), "the year list was not filled")
                F.rbT1.PerformClick()
                F.mPerPin.Text = "12345"
                F.ub12.PerformClick()
                Assert.True(F.ub9.Enabled AndAlso F.Panel3.Visible, "the transmission panel did not open; messages: " & String.Join(" | ", Seen))
                F.ub9.PerformClick()
                ' The click returns once the acknowledgement is in (or the transmission failed).
                Application.DoEvents()
                Assert.True(F.lbSum2ID.Text <> "", "no receipt; messages: " & String.Join(" | ", Seen))

                Dim Sbn As String = EFile.sbn
                Dim Sent As String = File.ReadAllText(Path.Combine(ServersData(), "irs", "ATS", Sbn, "request.json"))
                Assert.Contains("""formType"": ""941""", Sent.Replace("""formType"":""941""", """formType"": ""941"""))
                Assert.Contains("000123456", Sent)
                Assert.Contains("<Title>CONTABILIDAD &amp; NOMINAS</Title>", File.ReadAllText(Path.Combine(ServersData(), "irs", "ATS", Sbn, "submission.xml")))
                Assert.Equal(F.lbSum2ID.Text, CStr(Scalar("SELECT pNumConf FROM `" & TaxDb & "`.F941PR WHERE p9TrmAno='12026'")))
                Assert.Equal(Sbn, CStr(Scalar("SELECT pNumSub FROM `" & TaxDb & "`.F941PR WHERE p9TrmAno='12026'")))
                Assert.True(File.Exists(Path.Combine(Variables.AppDir, "EIrsTransmit", Sbn & ".xml")))
                Assert.Empty(Seen)
            Finally
                CloseProgram()
            End Try
        End Using
    End Sub

End Class
