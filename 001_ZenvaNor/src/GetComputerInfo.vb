Imports System
Imports System.Text
Imports System.Management
Imports System.Security.Cryptography

Public Class GetComputerInfo
    ''' <summary>
    ''' Joins the first Win32_ComputerSystemProduct UUID with the first non-empty Win32_DiskDrive
    ''' serial, takes the SHA-1 hash of the ASCII bytes, and returns 40 uppercase hex characters.
    ''' The same hardware values always produce the same ID.
    ''' </summary>
    Public Shared Function GetDeviceID(ByVal DevID As String)
        ' App Specific DeviceID
        Dim DeviceID
        Dim AD As String = "."

        ' Any failing WMI call is skipped, so missing data still yields a hash of whatever parts
        ' were collected.
        On Error Resume Next
        Dim strCPUNumber As String = ""
        Dim strHDDSerial As String = ""
        Dim devIdFull As String


        ' UUID from the motherboard info. Most of time is unique to every system.
        Dim mosProduct As New System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_ComputerSystemProduct")
        Dim resultProduct As System.Management.ManagementObjectCollection = mosProduct.Get()
        For Each mo As ManagementObject In resultProduct
            DeviceID = mo("UUID").ToString()
            Exit For
        Next
        resultProduct.Dispose()
        mosProduct.Dispose()

        ' HDD Serial
        Dim cimobject1 As New ManagementObjectSearcher("select * from Win32_DiskDrive")
        Dim disk As ManagementObject
        Dim moc As ManagementObjectCollection = cimobject1.Get()
        For Each mo As ManagementObject In moc
            ' Disks are taken in WMI order. If none has a serial, strHDDSerial keeps the last
            ' value read.
            strHDDSerial = mo("SerialNumber")
            If strHDDSerial <> "" Then
                Exit For
            End If
        Next
        moc.Dispose()
        cimobject1.Dispose()


        ' For example, UUID "ABC" plus serial "123" hashes the string "ABC123". Changing the disk
        ' changes the ID.
        devIdFull = DeviceID & strHDDSerial
        Dim sb As New StringBuilder()
        Dim MD5Provider As New SHA1CryptoServiceProvider()
        Dim dat As Byte() = Encoding.ASCII.GetBytes(devIdFull)
        dat = MD5Provider.ComputeHash(dat)
        For Each b As Byte In dat
            sb.Append(b.ToString("x2"))
        Next

        ' Ensure uppercase, use this if case matters
        Return UCase(sb.ToString())

    End Function
    ''' <summary>
    ''' Returns the trimmed UUID of the first row, or "" if there are no rows or any error occurs,
    ''' including a null property.
    ''' </summary>
    Shared Function GetSystemUUID() As String
        ' Get system UUID using WMI
        Try
            Using cimobject1 As New ManagementObjectSearcher("SELECT UUID FROM Win32_ComputerSystemProduct")
                Dim moc As ManagementObjectCollection = cimobject1.Get()

                For Each mo As ManagementObject In moc
                    Return mo("UUID").ToString().Trim()
                Next
            End Using
        Catch
        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Uses the same pattern: the first board's serial, or "" when it is missing or the query
    ''' fails.
    ''' </summary>
    Shared Function GetMotherboardSerial() As String
        ' Get motherboard serial number using WMI
        Try
            Using cimobject1 As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_BaseBoard")
                Dim moc As ManagementObjectCollection = cimobject1.Get()

                For Each mo As ManagementObject In moc
                    Return mo("SerialNumber").ToString().Trim()
                Next
            End Using
        Catch
        End Try

        Return ""
    End Function

    ''' <summary>
    ''' Returns the ProcessorId of the first processor WMI lists, or "" on no rows or error.
    ''' </summary>
    Shared Function GetProcessorID() As String
        ' Get processor ID using WMI
        Try
            Using cimobject1 As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
                Dim moc As ManagementObjectCollection = cimobject1.Get()

                For Each mo As ManagementObject In moc
                    Return mo("ProcessorId").ToString().Trim()
                Next
            End Using
        Catch
        End Try

        Return ""
    End Function
End Class
