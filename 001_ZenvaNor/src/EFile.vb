Imports System.IO
Imports System.Threading
Imports MySqlConnector
Imports Newtonsoft.Json
Imports RestSharp
Imports System.Security.Cryptography.X509Certificates


Partial Public Module EFile

    ''' <summary>
    ''' Files IRS 941 returns through a REST relay and records the outcome in shared module
    ''' variables. CreateSubmissionID builds the submission ID in sbn. The manifest and XML writers
    ''' put files in ETransDir, CallSubmission posts manifest.xml and submission.xml base64-encoded,
    ''' and GetAcknowledge polls for the acknowledgment of the same sbn, so sbn must be set first
    ''' and both files must exist before posting. FlagM selects test (1) or production (2), which
    ''' picks the endpoint and the etin and environment values in each request body. Failures show
    ''' up as codes in answer (199, 172, 178, 97), not as thrown exceptions.
    ''' </summary>
    Public nu As Long
    Public taxPeriodBeg As String
    Public taxPeriodEnd As String

    ' Variables for WCF Direct Connection to BAS
    Public Cla As String
    Public Cle As String
    Private FileETie As Byte
    Public AckFileName As String
    ''' <summary>
    ''' Cleared by CreateSubmissionID and at each acknowledgment, and filled only when the
    ''' acknowledgment status is Accepted.
    ''' </summary>
    Public ConfirmNum As String
    ''' <summary>
    ''' CallSubmission only appends to this, so repeated calls pile up their lines.
    ''' </summary>
    Public result As String
    Private ec As Boolean = False
    Private rd As MySqlConnector.MySqlDataReader
    'New Variables for new Submissions and Acknowledgment System to IRS
    Public etin As Integer = 0 'From IRS 
    ''' <summary>
    ''' Used as the leading part of each submission ID and written as the EFIN in the manifest.
    ''' </summary>
    Public appSysOrg As Integer = 660116 'From IRS = 660116
    Public appSysId As Long = 66011601 'From IRS 
    Private tv As Boolean
    ''' <summary>
    ''' Evaluated once when the module is first used; SaveDatosBancoProcess opens its connection
    ''' with it.
    ''' </summary>
    Private ConnString As String = Database.GetMariaDBConnString()

    ''' <summary>
    ''' Counts empty acknowledgment replies within one GetAcknowledge call; it is reset on entry,
    ''' not at the retry label.
    ''' </summary>
    Private ackRetries As Integer = 0

    '       A partir de etienda Abril 2023
    '       Se queda solo para 2023 solamente
    '       Fecha 04/04/2023
    Dim ACent9412026 As Boolean = False
    Dim ACentT9412026 As Boolean = False
    Dim ACent As Boolean = False
    Dim ACentT As Boolean = False

    ''' <summary>
    ''' Clears the previous confirmation and builds sbn as appSysOrg, then the Julian form of today,
    ''' then nu, joined as text with no separators.
    ''' </summary>
    Public Sub CreateSubmissionID()

        ConfirmNum = ""
        ' Bounds ask for a seven-digit number, which keeps the ID's random tail a fixed width.
        nu = RandomNumber(1000000, 9999999)

        Variables.c = Format(Today, "MM/dd/yyyy")

        Variables.c = Date2Julian(Today)

        sbn = appSysOrg & Variables.c & nu

    End Sub

    ''' <summary>
    ''' A missing file, a failed request or a reply that doesn't deserialize to SubmissionResponse
    ''' lands in the Catch and sets answer to 199.
    ''' </summary>
    Public Sub CallSubmission()

        Try

            Dim submissionId As String = sbn
            Dim manifest As Byte() = File.ReadAllBytes(ETransDir & "\manifest.xml")
            Dim b64Manifest As String = Convert.ToBase64String(manifest)
            Dim xml As Byte() = File.ReadAllBytes(ETransDir & "\submission.xml")
            ' Base64 text has no quote or backslash characters, so it can be concatenated straight
            ' into the JSON string values below without escaping.
            Dim b64xml As String = Convert.ToBase64String(xml)
            ' The PDF field is always sent as an empty string.
            Dim PDFBase64 As String = ""

            ' Any FlagM other than 1 or 2 leaves Variables.c with whatever value it held before.
            If FlagM = 1 Then
                Variables.c = "http://efile-site6.example/api/values/login"  'Test 5&6 2025-2026
            End If
            If FlagM = 2 Then
                Variables.c = "http://efile-site5.example/api/values/login"  'Prod   2025-2026
            End If

            Dim mClient As New RestClient(Variables.c)

            Dim request As New RestRequest(Method.POST)
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("content-type", "application/json")

            If FlagM = 1 Then 'Test
                request.AddParameter("application/json", "{" & ControlChars.Lf &
                                                 "    ""etin"": ""24634"", " & ControlChars.Lf &
                                                 "    ""appSysId"": ""66011601"", " & ControlChars.Lf &
                                                 "    ""submissionId"": """ & sbn & """, " & ControlChars.Lf &
                                                 "    ""Manifest"": """ & b64Manifest & """, " & ControlChars.Lf &
                                                 "    ""XML"": """ & b64xml & """, " & ControlChars.Lf &
                                                 "    ""PDF"": """ & PDFBase64 & """," & ControlChars.Lf &
                                                 "    ""environment"": ""T""" & ControlChars.Lf &
                                                 "}", ParameterType.RequestBody)
            End If

            If FlagM = 2 Then 'Produccion
                request.AddParameter("application/json", "{" & ControlChars.Lf &
                                                 "    ""etin"": ""48392"", " & ControlChars.Lf &
                                                 "    ""appSysId"": ""66011601"", " & ControlChars.Lf &
                                                 "    ""submissionId"": """ & sbn & """, " & ControlChars.Lf &
                                                 "    ""Manifest"": """ & b64Manifest & """, " & ControlChars.Lf &
                                                 "    ""XML"": """ & b64xml & """, " & ControlChars.Lf &
                                                 "    ""PDF"": """ & PDFBase64 & """," & ControlChars.Lf &
                                                 "    ""environment"": ""P""" & ControlChars.Lf &
                                                 "}", ParameterType.RequestBody)
            End If


            ' If the reply body is not the expected shape, data or data.data is Nothing and the
            ' next member access throws into the Catch.
            Dim response As IRestResponse = mClient.Execute(request)
            Dim Jresponse As IRestResponse = response

            Dim data As SubmissionResponse = JsonConvert.DeserializeObject(Of SubmissionResponse)(Jresponse.Content)

            ' valor carries the message ID out of this sub and decides the 172 check below.
            valor = data.data.MessageID
            result = result & "Submission ID : " & data.data.MessageID & Environment.NewLine
            result = result & "SubmissionReceivedTs : " & data.data.Relatesto & Environment.NewLine
            result = result & "Status : " & data.data.Statustxt & Environment.NewLine

        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString)
            answer = 199
        End Try

        ' A blank message ID is treated as a rejected submission with answer 172, even when no
        ' exception occurred.
        If Trim$(valor) = "" Then answer = 172

    End Sub

    ''' <summary>
    ''' Polls for the acknowledgment of sbn. An empty reply is retried up to 12 times with a
    ''' 10-second sleep each, so up to 13 requests and about 120 seconds of waiting happen before
    ''' answer becomes 178.
    ''' </summary>
    Public Sub GetAcknowledge()

        ' Resetting here, above label 10, makes the GoTo jumps keep counting instead of restarting
        ' at zero.
        ackRetries = 0
10:

        '        AddNewRoutes
        '       Fecha 25 - 06 - 2019

        ''New Route System For Acknowlegments
        Dim retry As Integer = 30 ' seconds
        Try

            If FlagM = 1 Then Variables.c = "http://efile-site6.example/api/values/ack"  'Test  - Año 2025  7-21-2025
            If FlagM = 2 Then Variables.c = "http://efile-site5.example/api/values/ack"  'Prod  - Año 2025  7-21-2025


            Dim mClient As New RestClient(Variables.c)
            Dim request As New RestRequest(Method.POST)
            request.AddHeader("postman-token", "ff39a466-c98d-18ec-2a80-4678ff97bbc0")
            request.AddHeader("cache-control", "no-cache")
            request.AddHeader("content-type", "application/json")

            If FlagM = 1 Then 'Test
                request.AddParameter("application/json", "{" & ControlChars.NewLine &
                                                 "    ""etin"":""24634""," & ControlChars.NewLine &
                                                 "    ""appSysId"":""66011601""," & ControlChars.NewLine &
                                                 "    ""submissionId"":""" & sbn & """," & ControlChars.NewLine &
                                                 "    ""environment"":""T""" & ControlChars.NewLine &
                                                 "}" & ControlChars.NewLine, ParameterType.RequestBody)
            End If

            If FlagM = 2 Then 'Produccion
                request.AddParameter("application/json", "{" & ControlChars.NewLine &
                                                 "    ""etin"":""48392""," & ControlChars.NewLine &
                                                 "    ""appSysId"":""66011601""," & ControlChars.NewLine &
                                                 "    ""submissionId"":""" & sbn & """," & ControlChars.NewLine &
                                                 "    ""environment"":""P""" & ControlChars.NewLine &
                                                 "}" & ControlChars.NewLine, ParameterType.RequestBody)
            End If

            Dim Accs As String = ""
            Dim oneTimeA As Boolean = True
            Dim oneTimeB As Boolean = True

            ErrorMessageTxt = ""


            ' Each GoTo 10 rebuilds the client and request from scratch, so every retry sends the
            ' same body for the current sbn.
            Dim response As IRestResponse = mClient.Execute(request)
            Dim Jresponse As IRestResponse = response

            Dim data As AckResponse = JsonConvert.DeserializeObject(Of AckResponse)(Jresponse.Content)

            ' A missing content array means the acknowledgment isn't ready yet; each branch below
            ' sleeps and jumps back to label 10.
            If data.data.content Is Nothing Then
                ackRetries = ackRetries + 1
                If ackRetries = 1 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 2 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 3 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 4 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 5 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 6 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 7 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 8 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 9 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 10 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 11 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If
                If ackRetries = 12 Then
                    Thread.Sleep(10000)
                    GoTo 10
                End If

                ' Reached on the 13th empty reply: the acknowledgment is given up with answer 178
                ' and nothing is written to disk.
                answer = 178
                Exit Sub
            End If

            ' The acknowledgment arrives as raw bytes and is decoded as UTF-8 text for the tag
            ' scan below.
            Dim decodeData As String = Text.Encoding.UTF8.GetString(data.data.content, 0, data.data.content.Length)

            ' Splitting on the angle bracket turns each tag into a piece that starts with its
            ' name. For example, a piece like AcceptanceStatusTxt>Accepted is followed by
            ' /AcceptanceStatusTxt> for the closing tag.
            Dim ack As String() = decodeData.Split("<".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            For Each part As String In ack
                ' The opening tag comes first and yields Accepted. The oneTime flags stop the
                ' closing-tag piece, which also contains the name, from replacing the value with a
                ' bare slash.
                If part.Contains("AcceptanceStatusTxt>") And oneTimeA Then
                    Accs = part.Replace("AcceptanceStatusTxt>", "")
                    oneTimeA = False
                End If
                ' Only the first ErrorMessageTxt found is kept, so an acknowledgment with several
                ' errors reports just one.
                If part.Contains("ErrorMessageTxt>") And oneTimeB Then
                    ErrorMessageTxt = part.Replace("ErrorMessageTxt>", "")
                    oneTimeB = False
                End If
            Next

            ConfirmNum = ""

            ' The raw acknowledgment is saved as sbn.xml in both branches; only acceptance also
            ' sets ConfirmNum from the message ID.
            If Accs = "Accepted" Then
                File.WriteAllBytes(ETransDir + "\" + sbn + ".xml", data.data.content)

                'Confirmation_Number
                ConfirmNum = data.data.MessageID
            Else
                File.WriteAllBytes(ETransDir + "\" + sbn + ".xml", data.data.content)

            End If
        Catch ex As Exception
            ' Any exception ends the polling at once with 178, without using the remaining
            ' retries.
            answer = 178
        End Try

    End Sub

    ''' <summary>
    ''' Replaces all rows of F94XBanco with one row built from valor1, valor2, b and valor3. The
    ''' delete runs through ExecuteSQLCmd and the insert on its own connection, so a failed insert
    ''' leaves the table empty.
    ''' </summary>
    Public Sub SaveDatosBancoProcess()
        Try
400:        sql = "DELETE FROM F94XBanco"
            ExecuteSQLCmd(sql)

410:        Using conn = New MySqlConnection(ConnString)
420:            conn.Open()
430:            Using cmd = conn.CreateCommand()
440:                sql = "INSERT INTO F94XBanco (pTRuta, pTBanco, pTipo, pTPago) VALUES(@pTRuta, @pTBanco, @pTipo, @pTPago)"
450:                cmd.CommandText = sql
460:                cmd.Parameters.AddWithValue("@pTRuta", valor1)
470:                cmd.Parameters.AddWithValue("@pTBanco", valor2)
480:                cmd.Parameters.AddWithValue("@pTipo", b)
490:                cmd.Parameters.AddWithValue("@pTPago", valor3)
500:                cmd.ExecuteNonQuery()
510:            End Using
520:        End Using

        Catch ex As Exception
            ' Errors are shown to the user and reported as answer 97.
            Call RenvoDor.Show(ex.Message, vbOKOnly, "Atención")
            answer = 97
        End Try

    End Sub

    ''' <summary>
    ''' Cuts long text for display, e.g. with n = 400 a 500-character string becomes its first 400
    ''' characters plus a space and an ellipsis; Nothing or empty gives an empty string.
    ''' </summary>
    Private Function SafePreview(s As String, Optional n As Integer = 400) As String
        If String.IsNullOrEmpty(s) Then Return ""
        Return If(s.Length <= n, s, s.Substring(0, n) & " …")
    End Function
    ''' <summary>
    ''' Unlike the request bodies, any FlagM other than 1 or 2 raises an exception here instead of
    ''' falling through.
    ''' </summary>
    Private Function BuildBaseUrl(endpoint As String) As String
        Select Case FlagM
            Case 1 : Return "http://efile-site4.example/api/values/" & endpoint
            Case 2 : Return "http://efile-site3.example/api/values/" & endpoint
            Case Else
                Throw New Exception("FlagM inválido (use 1=Test, 2=Prod).")
        End Select
    End Function
    ''' <summary>
    ''' FlagM = 1 gets the test etin and environment T; any other value gets the production etin and
    ''' P.
    ''' </summary>
    Private Function BuildAckJson() As String
        Dim etin = If(FlagM = 1, "24634", "48392")
        Dim env = If(FlagM = 1, "T", "P")

        Return "{" & vbCrLf &
           "  ""etin"":""" & etin & """," & vbCrLf &
           "  ""appSysId"":""66011601""," & vbCrLf &
           "  ""submissionId"":""" & sbn & """," & vbCrLf &
           "  ""environment"":""" & env & """" & vbCrLf &
           "}" & vbCrLf
    End Function

    ''' <summary>
    ''' Returns seconds elapsed since UTC midnight, from 0 to 86399, e.g. 01:02:03 UTC gives 3600 +
    ''' 120 + 3 = 3723.
    ''' </summary>
    Public Function GetTotalPreparationSubmissionTs() As String

        Dim hhmmsstt As DateTime

        hhmmsstt = DateTime.UtcNow

        Return (hhmmsstt.Hour * 3600 + hhmmsstt.Minute * 60 + hhmmsstt.Second).ToString

    End Function

    ''' <summary>
    ''' Hashes every system product UUID plus a bar and the first disk's trimmed serial with SHA-1,
    ''' giving 40 uppercase hex characters. The same hardware always gives the same ID.
    ''' </summary>
    Public Function GetDeviceID() As String

        Dim computerIDStringToHash As String 'Uniquely identify this computer

        ' Try to get the computer ID - Just in case something goes weird
        Try

            computerIDStringToHash = ""

            Using searcher As New System.Management.ManagementObjectSearcher("SELECT UUID FROM Win32_ComputerSystemProduct")
                For Each wmi As System.Management.ManagementObject In searcher.Get()
                    computerIDStringToHash &= wmi("UUID").ToString
                Next
            End Using

            Using searcherP As New System.Management.ManagementObjectSearcher("SELECT SerialNumber FROM Win32_DiskDrive")
                For Each wmi As System.Management.ManagementObject In searcherP.Get()
                    computerIDStringToHash &= "|" & wmi("SerialNumber").ToString().Trim
                    ' Only the first disk is used, so adding or removing other drives doesn't
                    ' change the ID.
                    Exit For
                Next
            End Using

            Using newSha1 As System.Security.Cryptography.SHA1 = System.Security.Cryptography.SHA1.Create()
                Dim toHashBytes As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(computerIDStringToHash)
                Dim hashedBytes As Byte() = newSha1.ComputeHash(toHashBytes)

                Dim sb As New System.Text.StringBuilder()
                For Each b As Byte In hashedBytes
                    sb.Append(b.ToString("X2"))
                Next

                Return sb.ToString()
            End Using

        Catch ex As Exception

            ' Any WMI failure, including a disk with no serial number, returns this fixed ID
            ' instead.
            Return "5456A56AAF4546E41116888EG545661126548990" 'Can't get the UUID, for whatever reason, return a fixed ID

        End Try

    End Function

    ''' <summary>
    ''' Rewrites ETransDir\manifest.xml for the current sbn, tax year and tax period, then marks the
    ''' form's wait label as done. FileToSave is left pointing at the manifest.
    ''' </summary>
    Public Sub Create941Manifest(ByVal frm As Contribuciones941)

        frm.UseWaitCursor = True

        XMLFile = "\manifest.xml"
        FileToSave = ETransDir & XMLFile

        'Erase the file if it already exists
        Try
            ' Errors here are ignored, so a missing file is fine; the StreamWriter below
            ' overwrites in any case.
            Kill(FileToSave)
        Catch
        End Try

        'Create File Object
        Dim AimFile As New StreamWriter(FileToSave, False)

        'Write 1st Tag to file
        c = "<?xml version=""1.0"" encoding=""UTF-8""?>"
        AimFile.WriteLine(c)

        AimFile.WriteLine("<IRSSubmissionManifest xmlns:efile=""http://www.irs.gov/efile"" xmlns=""http://www.irs.gov/efile"">")

        AimFile.WriteLine("<SubmissionId>" & sbn & "</SubmissionId>")
        AimFile.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        AimFile.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")
        AimFile.WriteLine("<GovernmentCd>IRS</GovernmentCd>")

        Dim fst As String = "941"

        ' Tax years up to 2023 are filed as type 941PR, later years as 941.
        If CInt(AnoInUse) <= 2023 Then fst = "941PR"

        AimFile.WriteLine("<FederalSubmissionTypeCd>" & fst & "</FederalSubmissionTypeCd>")
        AimFile.WriteLine("<TaxPeriodBeginDt>" & taxPeriodBeg & "</TaxPeriodBeginDt>")
        AimFile.WriteLine("<TaxPeriodEndDt>" & taxPeriodEnd & "</TaxPeriodEndDt>")

        'Write EIN
        c = SysDatos.sNumPatSS
        ' In test mode the first two characters of the EIN are replaced with 00 and the length
        ' stays nine, e.g. 661234567 becomes 001234567.
        If FlagM = 1 Then c = "00" & Mid(c, 3, 7)
        AimFile.WriteLine("<TIN>" & c & "</TIN>")

        ' Write End
        AimFile.WriteLine("</IRSSubmissionManifest>")

        'Close object
        AimFile.Close()

        frm.LabelEspera3.ForeColor = Drawing.Color.Red
        frm.LabelEspera3.Text = "Completado"
        frm.Refresh()

    End Sub

#Region "2026"

    ''' <summary>
    ''' Appends one daily liability entry for day cu0 to whatever file FileToSave names, and skips
    ''' days whose amount b is zero.
    ''' </summary>
    Private Sub SetDayAndNumber2026(ByVal frm As Contribuciones941)

        If b = 0 Then Exit Sub
        Dim StreamWriter As System.IO.StreamWriter
        StreamWriter = System.IO.File.AppendText(FileToSave)

        StreamWriter.WriteLine("<DailyTaxLiabilityDetail>")
        StreamWriter.WriteLine("<DayNum>" & cu0 & "</DayNum>")

        ' The form's un28 amount is folded into the first nonzero day written. The flag is
        ' module-level, so later days and later calls in the same session don't add it again.
        If ACent9412026 = False AndAlso Val(frm.un28.Value) <> 0 Then
            b = CDec(b) + CDec(frm.un28.Value)
            ACent9412026 = True
            ACentT9412026 = True
        End If
        ' Forces two decimals and strips grouping commas, e.g. 1234.5 becomes 1,234.50 and then
        ' 1234.50.
        b = FormatNumber(b, 2)
        b = Replace(b, ",", "")
        StreamWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")

        StreamWriter.WriteLine("</DailyTaxLiabilityDetail>")
        StreamWriter.Close()

    End Sub

    ''' <summary>
    ''' Appends the IRSPayment block to FileToSave with bank data, amount, date and phone taken from
    ''' the form. b is reused for text and numbers along the way.
    ''' </summary>
    Private Sub CreateIRSPayment2026(ByVal frm As Contribuciones941)

        Dim objWriter As System.IO.StreamWriter
        objWriter = System.IO.File.AppendText(FileToSave)

        'Write IRSPayment documentName="IRSPayment"	documentId=(A to G)
        'Write RoutingTransitNum	Format: 9-digit numeric value
        'Write BankAccountNum	Format: Up to 17 character string
        'Write BankAccountTypeCd	Enumeration: "Checking" or "Savings"
        'Write PaymentAmt:	Format: Dollars only, two decimal places max	
        'Write RequestedPaymentDt
        'Write TaxpayerDaytimePhoneNum	Format: Free-form text, 20 char max

        f = "B"
        ' documentId is B unless rbD2 is checked, in which case it is C.
        If frm.rbD2.Checked = True Then f = "C"
        objWriter.WriteLine("<IRSPayment documentName=""IRSPayment"" documentId=""" & f & """>")

        'Write RoutingTransitNum	Format: 9-digit numeric value
        b = frm.tbRuta.Text
        objWriter.WriteLine("<RoutingTransitNum>" & b & "</RoutingTransitNum>")

        'Write BankAccountNum	Format: Up to 17 character string
        b = frm.tbBanco.Text
        objWriter.WriteLine("<BankAccountNum>" & b & "</BankAccountNum>")

        'Write BankAccountTypeCd	Enumeration: "Checking" or "Savings"
        b = 1
        ' The account type is written as the code 1, or 2 when rb2 is checked.
        If frm.rb2.Checked = True Then b = 2
        objWriter.WriteLine("<BankAccountTypeCd>" & b & "</BankAccountTypeCd>")

        'Write PaymentAmt:	Format: Dollars only, two decimal places max	
        b = frm.un76.Value
        objWriter.WriteLine("<PaymentAmt>" & b & "</PaymentAmt>")

        'Write RequestedPaymentDt
        'Format: YYYY-MM-DD
        If Mid$(frm.mImpPla.Text, 1, 2) <> "" Then
            b = frm.mImpPla.Text
            c = FechaInvertEp(b)
            c = AimFunctions.FechaSetGuion(c)
        Else
            c = Format(Today, "yyyy-MM-dd")
        End If
        objWriter.WriteLine("<RequestedPaymentDt>" & c & "</RequestedPaymentDt>")

        'Write TaxpayerDaytimePhoneNum	Format: Free-form text, 20 char max
        If frm.rbF1.Checked = True Then
            c = frm.mTelPCont.Text
        Else
            c = frm.mDuenoTel.Text
        End If

        objWriter.WriteLine("<TaxpayerDaytimePhoneNum>" & c & "</TaxpayerDaytimePhoneNum>")

        objWriter.WriteLine("</IRSPayment>")

        'Close the file
        objWriter.Close()

    End Sub

#End Region


End Module
