Imports System.IO
Imports System.Management
Imports System.Net.Http
Imports System.Security.Cryptography
Imports System.Text
Imports Infragistics.Win.UltraWinGrid
Imports Newtonsoft.Json
''' <summary>
''' Reads, writes and checks an AES-encrypted JSON license file kept in a folder under the user's
''' roaming application data, and asks a license server whether that license is still valid.
''' VerifyValraNo works offline: it decrypts the file, checks the product code and then compares the
''' stored hardware IDs, or the device ID, with the current machine before setting the global
''' license type flags. SaveValraNoFile writes the file at activation, and DailyValidation rewrites
''' it after each server check. On a successful check it refreshes the stored hardware IDs; when the
''' server can't be reached it counts offline days. Every reader and writer goes through
''' GetValraNoFile and the EncryptText/DecryptText pair, so the path and the key settings have to
''' stay in step across all of them.
''' </summary>
Module AimActivation
    ' =====================================================
    '  MODELOS
    ' =====================================================

    Public Class LocalLicense
        ''' <summary>
        ''' Json.NET serializes these fields under their own names, so renaming a field changes the
        ''' file format and makes older files lose that value.
        ''' </summary>
        Public license_key As String = ""
        Public activation_password As String = ""
        Public product_code As String = ""
        Public license_type As String = ""
        Public machine_id As String = ""
        Public system_uuid As String = ""
        Public motherboard_serial As String = ""
        Public processor_id As String = ""
        Public activated_at As DateTime
        Public last_daily_validation As DateTime
        ''' <summary>
        ''' Counts distinct calendar days on which the server could not be reached since the last
        ''' successful check, and last_offline_count_date keeps the same day from being counted
        ''' twice.
        ''' </summary>
        Public offline_days As Integer
        Public last_offline_count_date As DateTime

    End Class

    ''' <summary>
    ''' Properties become the JSON keys posted to the server, so their names form part of the server
    ''' contract.
    ''' </summary>
    Public Class DailyValidationRequest
        Public Property license_key As String
        Public Property activation_password As String
        Public Property machine_id As String
        Public Property computer_name As String

        Public Property system_uuid As String
        Public Property motherboard_serial As String
        Public Property processor_id As String
    End Class

    ''' <summary>
    ''' Keys missing from the server reply leave valid and active False and message Nothing.
    ''' </summary>
    Public Class DailyValidationResponse
        Public Property valid As Boolean
        Public Property active As Boolean
        Public Property message As String
        Public Property serverDate As DateTime
    End Class

    Public Class ActivateResponse
        Public Property valid As Boolean
        Public Property message As String

        Public Property product_code As String
        Public Property license_type As String

    End Class


    ' =====================================================
    '  Verify Acrtivation
    ' =====================================================

    Public Function VerifyValraNo() As Boolean

        ' Any failure along the way, such as a bad Base64 string, a failed decryption or bad JSON,
        ' ends in the Catch and gives False rather than an exception.
        Try

            Dim filePath As String = GetValraNoFile()

            If Not System.IO.File.Exists(filePath) Then
                Return False
            End If

            Dim encrypted As String = System.IO.File.ReadAllText(filePath)

            If String.IsNullOrWhiteSpace(encrypted) Then
                Return False
            End If

            Dim json As String = DecryptText(encrypted)

            Dim lic As LocalLicense = JsonConvert.DeserializeObject(Of LocalLicense)(json)

            If lic Is Nothing Then
                Return False
            End If

            ' 🔥 Validar producto
            If lic.product_code <> Variables.LicenseProductCode Then
                Return False
            End If

            ' Counts how many of the three hardware IDs saved at activation are still usable after
            ' normalization, not how many match.
            Dim matchingHardwareIds As Integer = 0

            If NormalizeHardware(lic.system_uuid) <> "" Then matchingHardwareIds += 1
            If NormalizeHardware(lic.motherboard_serial) <> "" Then matchingHardwareIds += 1
            If NormalizeHardware(lic.processor_id) <> "" Then matchingHardwareIds += 1

            ' With two or more usable stored IDs, at least two must equal the current machine's
            ' values. For example, the UUID and the CPU ID are stored and the board reads "Default
            ' string", so the count is 2. If only the UUID matches now, actualMatches is 1 and the
            ' check fails.
            If matchingHardwareIds >= 2 Then

                Dim actualMatches As Integer = HardwareMatches(lic,
                                                       GetComputerInfo.GetSystemUUID(),
                                                       GetComputerInfo.GetMotherboardSerial(),
                                                       GetComputerInfo.GetProcessorID())

                If actualMatches < 2 Then
                    Return False
                End If

            Else
                ' The fallback is a plain case-sensitive string comparison against the current
                ' device ID, with no normalization.
                If lic.machine_id <> EFile.GetDeviceID() Then
                    Return False
                End If
            End If

            ' Globals are set only on success, so after a failed check they keep whatever value
            ' they held before.
            Variables.LicenseType = lic.license_type
            Variables.IsAccountantLicense = lic.license_type = "CON" OrElse lic.license_type = "ACC"

            Return True

        Catch

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Sends the stored key and password but the IDs read from the machine now, so the server sees
    ''' the current hardware and not the saved one.
    ''' </summary>
    Private Function GetValidationRequest(lic As LocalLicense) As DailyValidationRequest
        Dim request As New DailyValidationRequest With {
            .license_key = lic.license_key,
            .activation_password = lic.activation_password,
            .machine_id = EFile.GetDeviceID(),
            .computer_name = Environment.MachineName,
            .system_uuid = GetComputerInfo.GetSystemUUID(),
            .motherboard_serial = GetComputerInfo.GetMotherboardSerial(),
            .processor_id = GetComputerInfo.GetProcessorID()
        }

        Return request
    End Function

    ''' <summary>
    ''' Returns 0 to 3, one point for each ID that HardwareEquals accepts.
    ''' </summary>
    Private Function HardwareMatches(lic As LocalLicense, systemUuid As String, motherboardSerial As String, processorId As String) As Integer
        Dim count As Integer = 0
        If HardwareEquals(lic.system_uuid, systemUuid) Then count += 1
        If HardwareEquals(lic.motherboard_serial, motherboardSerial) Then count += 1
        If HardwareEquals(lic.processor_id, processorId) Then count += 1
        Return count
    End Function

    Private Function HardwareEquals(value1 As String, value2 As String) As Boolean
        Dim normalized1 As String = NormalizeHardware(value1)
        Dim normalized2 As String = NormalizeHardware(value2)

        ' An empty value on either side never matches, so two identical placeholder strings cannot
        ' add to the count.
        If normalized1 = "" OrElse normalized2 = "" Then
            Return False
        End If

        Return String.Equals(normalized1, normalized2, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function NormalizeHardware(value As String) As String
        If String.IsNullOrWhiteSpace(value) Then
            Return ""
        End If

        ' Trims and removes braces before upper-casing, so " {ab-12} " becomes "AB-12". The
        ' firmware placeholder values below are then mapped to empty.
        Dim normalized As String = value.Trim().Replace("{", "").Replace("}", "").ToUpperInvariant()

        Select Case normalized
            Case "TO BE FILLED BY O.E.M.", "TO BE FILLED BY OEM", "DEFAULT STRING", "NONE", "UNKNOWN", "00000000-0000-0000-0000-000000000000", "FFFFFFFF-FFFF-FFFF-FFFF-FFFFFFFFFFFF"
                Return ""
            Case Else
                Return normalized
        End Select
    End Function


    ' =====================================================
    '  Crypting
    ' =====================================================

    Public Function DecryptText(ByVal text As String) As String
        ' The key string gives 32 UTF-8 bytes (AES-256) and the IV string gives 16. The .NET Aes
        ' defaults (CBC, PKCS7) apply, and EncryptText must use identical settings or saved files
        ' will no longer decrypt.
        Dim keyString As String = "12345678901234567890123456789012"
        Dim ivString As String = "1234567890123456"
        Dim key As Byte() = Encoding.UTF8.GetBytes(keyString)
        Dim iv As Byte() = Encoding.UTF8.GetBytes(ivString)

        ' Input that is not Base64 throws a FormatException here, and callers catch it.
        Dim data As Byte() = Convert.FromBase64String(text)

        Using aes As Aes = Aes.Create()
            aes.Key = key
            aes.IV = iv

            Dim decryptor As ICryptoTransform = aes.CreateDecryptor(aes.Key, aes.IV)

            Using ms As New MemoryStream(data)
                Using cs As New CryptoStream(ms, decryptor, CryptoStreamMode.Read)
                    Using sr As New StreamReader(cs)
                        Return sr.ReadToEnd()
                    End Using
                End Using
            End Using
        End Using
    End Function

    Public Function EncryptText(ByVal text As String) As String
        Dim keyString As String = "12345678901234567890123456789012"
        Dim ivString As String = "1234567890123456"
        Dim key As Byte() = Encoding.UTF8.GetBytes(keyString)
        Dim iv As Byte() = Encoding.UTF8.GetBytes(ivString)

        Using aes As Aes = Aes.Create()
            aes.Key = key
            aes.IV = iv

            Dim encryptor As ICryptoTransform = aes.CreateEncryptor(aes.Key, aes.IV)

            Using ms As New MemoryStream()
                Using cs As New CryptoStream(ms, encryptor, CryptoStreamMode.Write)
                    Using sw As New StreamWriter(cs)
                        sw.Write(text)
                    End Using
                End Using

                ' ToArray runs only after the StreamWriter and the CryptoStream are disposed,
                ' which writes the final padded block; reading the stream earlier would lose it.
                Return Convert.ToBase64String(ms.ToArray())
            End Using
        End Using
    End Function


    ' =====================================================
    '  Archivo local
    ' =====================================================
    Public Function GetValraNoFile() As String

        ' Builds the folder path under roaming AppData and creates the folder if it is missing, so
        ' each call may touch the disk.
        Dim AimDataFolder As String =
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Variables.LicenseFolder & "\"

        If Not Directory.Exists(AimDataFolder) Then
            Directory.CreateDirectory(AimDataFolder)
        End If

        Return AimDataFolder & Variables.LicenseFile

    End Function


    Public Function ReadValraNoFile() As LocalLicense

        Try

            ' Gives Nothing for a missing file, an empty file or one that cannot be decrypted or
            ' parsed, so callers cannot tell these cases apart.
            If Not System.IO.File.Exists(GetValraNoFile()) Then
                Return Nothing
            End If

            Dim encrypted As String = System.IO.File.ReadAllText(GetValraNoFile())

            If String.IsNullOrWhiteSpace(encrypted) Then
                Return Nothing
            End If

            Dim json As String = DecryptText(encrypted)

            Return Newtonsoft.Json.JsonConvert.DeserializeObject(Of LocalLicense)(json)

        Catch
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Any error while deleting is ignored.
    ''' </summary>
    Public Sub DeleteValraNoFile()

        Try
            If System.IO.File.Exists(GetValraNoFile()) Then
                System.IO.File.Delete(GetValraNoFile())
            End If

        Catch

        End Try

    End Sub


    Public Sub SaveValraNoFile(licenseKey As String,
                                    password As String,
                                    productCode As String,
                                    licenseType As String)

        ' Only activation data is filled in here; last_daily_validation, offline_days and
        ' last_offline_count_date keep their defaults (MinValue, 0).
        Dim lic As New LocalLicense

        lic.license_key = licenseKey
        lic.activation_password = password
        lic.product_code = productCode
        lic.license_type = licenseType
        lic.machine_id = EFile.GetDeviceID()
        lic.system_uuid = GetComputerInfo.GetSystemUUID()
        lic.motherboard_serial = GetComputerInfo.GetMotherboardSerial()
        lic.processor_id = GetComputerInfo.GetProcessorID()
        lic.activated_at = Now

        Dim json As String = JsonConvert.SerializeObject(lic)

        Dim file = GetValraNoFile()

        ' Overwrites any existing license file without a prompt.
        System.IO.File.WriteAllText(file, EncryptText(json))

    End Sub


    ' =====================================================
    '  Validación diaria
    ' =====================================================

    Public Async Function VerifyLicenseActive(lic As LocalLicense) As Task(Of Boolean)

        Dim body As String
        Dim res As HttpResponseMessage

        ' The file is left unchanged here. A network error, any other exception or an empty or
        ' unparseable reply gives True, so only a parsed reply with valid or active False gives
        ' False.
        Try

            Dim req As DailyValidationRequest = GetValidationRequest(lic)

            Dim json As String = JsonConvert.SerializeObject(req)

            Using client As New HttpClient()
                Dim content = New StringContent(json, Encoding.UTF8, "application/json")
                res = Await client.PostAsync(My.Settings.LicenseServerUrl & "/api/validate/securevalidation", content)
                ' The status code is never checked, so an error response whose body still parses
                ' is handled like any other reply.
                body = Await res.Content.ReadAsStringAsync()

                Dim validation As DailyValidationResponse = JsonConvert.DeserializeObject(Of DailyValidationResponse)(body)

                If validation Is Nothing Then
                    Return True
                End If

                Return validation.valid AndAlso validation.active

            End Using

        Catch
            Return True

        End Try

    End Function

    Public Async Function DailyValidation(lic As LocalLicense) As Task(Of Boolean)

        Dim body As String
        Dim res As HttpResponseMessage

        ' Unlike VerifyLicenseActive, a null or negative reply gives False and leaves the file
        ' untouched. Only an exception counts toward offline days.
        Try

            Dim req As DailyValidationRequest = GetValidationRequest(lic)

            Dim json As String = JsonConvert.SerializeObject(req)

            Using client As New HttpClient()
                Dim content = New StringContent(json, Encoding.UTF8, "application/json")
                res = Await client.PostAsync(My.Settings.LicenseServerUrl & "/api/validate/securevalidation", content)
                body = Await res.Content.ReadAsStringAsync()

                Dim validation As DailyValidationResponse =
                    JsonConvert.DeserializeObject(Of DailyValidationResponse)(body)

                If validation Is Nothing Then
                    Return False
                End If

                If Not validation.valid OrElse Not validation.active Then
                    Return False
                End If

                ' Stores the current hardware IDs again, so VerifyValraNo later compares against
                ' the parts that passed this check.
                lic.machine_id = EFile.GetDeviceID()
                lic.system_uuid = GetComputerInfo.GetSystemUUID()
                lic.motherboard_serial = GetComputerInfo.GetMotherboardSerial()
                lic.processor_id = GetComputerInfo.GetProcessorID()

                lic.last_daily_validation = Today
                lic.offline_days = 0
                ' Resetting to MinValue means the first failure after a success is always counted,
                ' even on the same day.
                lic.last_offline_count_date = DateTime.MinValue

                Dim json2 As String = JsonConvert.SerializeObject(lic)

                System.IO.File.WriteAllText(GetValraNoFile, EncryptText(json2))

                Return True
            End Using

        Catch

            ' Counts at most once per calendar day. For example, a failure on day 1 sets 1, a
            ' retry later that day leaves it at 1, and a failure the next day makes it 2.
            If lic.last_offline_count_date.Date <> Today Then
                lic.offline_days = lic.offline_days + 1
                lic.last_offline_count_date = Today
            End If

            Dim json2 As String = JsonConvert.SerializeObject(lic)

            System.IO.File.WriteAllText(GetValraNoFile, EncryptText(json2))

            ' Above 5 days the check fails. From 3 to 5 a warning is shown and the check still
            ' passes, and below 3 it passes silently.
            If lic.offline_days > 5 Then
                Return False
            ElseIf lic.offline_days >= 3 Then
                RenvoDor.Show("Sin acceso a Internet por " & lic.offline_days & " días. No se " & vbCrLf &
                "ha podido verificar la licencia.",
                MsgBoxStyle.Exclamation, "Licencia")
            End If

            Return True

        End Try

    End Function


End Module
