Imports System.IO

Imports Ionic.Zip
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Printing
Imports System.Xml.Serialization
''' <summary>
''' Module-level globals hold the company settings, system data, preparer data and W2 contact data
''' for the whole application. The routines below persist them to .nma and .nmpr files with
''' BinaryFormatter.
''' </summary>
Public Module FilesDef
    ''' <summary>
    ''' ReadCompanyDefaults fills this at startup. CompdataXmlSaveBack, CompdataXmlSaveNormal and
    ''' SetLastFile each overwrite AppDir &amp; "compdata.nma" with its current contents.
    ''' </summary>
    Public Compdata As CompDat = New CompDat
    Public SysDatos As SysDat = New SysDat
    Public DatosPrep As DatosPreparador = New DatosPreparador
    Public W2PerCont As W2PersonaDatos = New W2PersonaDatos
    ''' <summary>
    ''' In VB an array bound is the upper index, so LCtr holds 21 slots (0 to 20), Flgv holds 2 and
    ''' Modv holds 6.
    ''' </summary>
    Public LCtr(20) As String
    Public NomEmps As EmpleadoEnUso
    Public Flgv(1) As String
    Public Modv(5) As String
    ' version vars
    Public TimeVr As New TimeVer
    Public fis As String
    Public fis2 As String
    Public MyLckN As Integer
    Public Tmp() As String

    ''' <summary>
    ''' Reports whether another handle already has the file open. If an exclusive read/write lock
    ''' cannot be taken, FileOpen throws and the result is True. A missing file, or one that opens
    ''' and closes normally, leaves the default False.
    ''' </summary>
    Public Function FileAbierto(ByVal sFile As String) As Boolean
        Dim fHandle As Short
        If File.Exists(sFile) Then
            Try
                ' FreeFile returns the next unused legacy file number. The handle is closed
                ' straight away, so the check leaves nothing open.
                fHandle = FreeFile()
                FileOpen(fHandle, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(fHandle)
            Catch
                FileAbierto = True
                Exit Function
            End Try
        End If
    End Function

    Public Structure EmpleadoEnUso
        Dim MyLockNmb As Integer
        Dim NombreEmp As String
    End Structure
    ''' <summary>
    ''' Written to DatosEspFile by DatosPrepXmlSave and read back in ReadCompanyDefaults. Adding,
    ''' removing or renaming fields changes the binary layout, and a file in a different layout no
    ''' longer deserializes.
    ''' </summary>
    <Serializable> Public Structure DatosPreparador
        Dim EspTitulo As String
        Dim EspImpDatos As Boolean
        Dim EspNom As String
        Dim EspDir1 As String
        Dim EspDir2 As String
        Dim EspMun As String
        Dim EspPais As String
        Dim EspZip As String
        Dim EspSS As String
        Dim EspReg As String
        Dim EspNomPatr As String
        Dim EspSSPatr As String
        Dim EspCProp As Boolean
        Dim EspPTIN As String
        Dim EspTel As String
        Dim EspUsername As String
        Dim EspPassword As String
        Dim EspEmail As String
        Dim EspPPrac As String
        Dim PersonaContacto As String
        Dim TelContactoVox As String
        Dim TelContactoExt As String
        Dim TelContactoFax As String
        Dim PersonaEmail As String
    End Structure
    <Serializable> Public Structure AimAnu
        Dim Date2 As String
        Dim Veces As Byte
    End Structure

    <Serializable> Public Structure TimeVer
        Dim Date1 As String
    End Structure

    ''' <summary>
    ''' Serialized as a whole into compdata.nma. If a field change stops an existing file from
    ''' deserializing, ReadCompanyDefaults replaces the whole structure with defaults, so every
    ''' saved preference is lost except cUDir and cUCom.
    ''' </summary>
    <Serializable> Public Structure CompDat
        Dim cUDir As String
        Dim cUCom As String
        Dim cPrinter As String
        Dim cUFormaUsada As String
        Dim PDFCreatorScale As Boolean
        Dim cImpresoraoReader As Byte
        Dim cImpColorOno As Boolean
        Dim AutoUpdate As Boolean
        Dim CtaQbw1 As String
        Dim CtaQbw2 As String
        Dim CtaQbw3 As String
        Dim CtaQbw4 As String
        Dim CkFuentes As String
        Dim CkPitchs As String
        Dim CkUltImp As String
        Dim ComproFuentes As String
        Dim ComproPitchs As String
        Dim ComproUnoSolo As Boolean
        Dim EmailTodosQT As Boolean
        Dim ImpCkOComp As Boolean
        Dim ImpSort As SByte
        Dim ImpDebI As SByte
        Dim CMTot As Byte
        Dim ExpQoP As SByte
        Dim UnaCol As Byte
        Dim DosCol As Byte
        Dim TreCol As Byte
        Dim UltBackDir As String
        Dim UltBackRes As String
        Dim UltResDir As String
        Dim AnoComienza As Integer
        Dim AnoTermina As Integer
        Dim NomDecOMin As Boolean       'False if Decimal
        Dim TNomEnUso As Byte         'FileNumber or Database
        Dim MosPorARA As Byte         'How to search employee - Name/SSN
        Dim MosPorQue As Byte         'Search words used
        Dim MosTipoRep As Byte        'Summary or Detail
        Dim MosTotales As Boolean       'Show Totals
        Dim MosNumCks As Boolean        'Show Check number
        Dim MosUltDPC As String       'Last Date Entered
        Dim MosPorQueE As Byte        'Search word index for Employers
        Dim MosTotalesE As Boolean      'Show Totals for Employer
        Dim MosTotPorMes As Boolean     'Show Totals per month
        Dim MosActInac As Byte        'Show Active or Inactive
        Dim EscRegAgr As Byte         'Regrouping Method
        Dim AnaCom As Boolean           'Company Analysis
        Dim AnaCon As Boolean           'Contribution Rates
        Dim AnaPro As Boolean           'Projection
        Dim AnaUDe As Boolean           'Update Deductions
        Dim AnaDFi As Boolean           'Deducciones Fijas
        Dim AnaDAd As Boolean           'Deducciones Adicionales incluidas en la dedFija
        Dim AnaPTr As Boolean           'Pagos Tributables incluidos en la tipoHora3
        Dim AnaPNr As Boolean           'Pagos No Tributables incluidos en la tipoHora3
        Dim AnaODe As Boolean
        Dim W2Sort As Integer         'W2 Sort/Report/Print =1
        Dim W2ImpTel As Boolean
        Dim W2ImpHojaTot As Boolean     'Hoja de Totales
        Dim aTipoHora3 As Boolean       'Other Income-Tributable Payments Incl.
        Dim aDedFija2 As Boolean        'Deductions Fijas Additional Deductions
        Dim aDedFija3 As Boolean        'Deductions Fijas Other Deductions
        Dim aPagTrib2 As Boolean        'Other Income-Tributable Payments Additional
        Dim aPagTrib3 As Boolean        'Other Income-Tributable Payments Other
        Dim aPagNoTrib2 As Boolean      'Other Income-Tax-Exempt Payments Additional
        Dim aPagNoTrib3 As Boolean      'Other Income-Tax-Exempt Payments Other
        Dim aPlanCua2 As Boolean        'Section 125 Plan Pre-tax Addit. Deduction
        Dim aPlanCua3 As Boolean        'Section 125 Plan Pre-tax Other Deduction
        Dim aPlanNoCua As Boolean       'Non-Pre-tax Plans
        Dim aExenConc As Boolean        'Exemptions-And/or-Allowances Capacity
        Dim aHorasVac As Boolean        'Vacation Hours Accrue
        Dim aHorasEnf As Boolean        'Sick Hours Accrue
        Dim aPorcRet As Boolean         'Porcentaje Retencion Quebec
        Dim aCantRet As Boolean         'Cantidad Retencion Quebec
        Dim aEmpAgric As Boolean        'Employee Agricultural C
        Dim aEmpParci As Boolean        'Employee Partial Payroll Period
        Dim aCustCom As Boolean         'Client Company
        Dim aVeteran As Boolean         'Veteran
        Dim aRetSCho As Boolean         'Federal Income Tax with-Held from Sick PAy
        Dim ssImpDatosEspSS As Short    'Status of printing Datos Especiales de ss
        Dim ssImpPersCont As Short      'Status of printunr persona de contacto
        Dim ssImpPerDiscutir As Short   'Status of printing person OK to Call
        Dim ssMensOBiSemanal As Short   '0=Mensual, 1=Bisemanal, 2=Semanal
        Dim itAgencia As Short          'Identificacion Agencia
        Dim itTipoIns As Short          'Tipo de institucion
        Dim itTipCodA As Short          'Variar el format dle codigo de Rutas de a-1 o a-789
        Dim itTipCodB As String
        Dim DICambDir As Short
        Dim DIPorDec As Decimal
        Dim DIPorAdi As Decimal
        Dim DIImpDes As Boolean
        Dim DIImpLis As Boolean
        Dim MosAscDes As Byte
        Dim ImpFecHoy As Byte
        Dim GranTot As Boolean
        Dim TotalMes As Boolean
        Dim CalIncSiNo As Boolean
        Dim PMUlt As Integer
        Dim pSOpt As Integer
        Dim pQBco As Byte
        Dim MostScrVerLim As Boolean
        Dim MostNoMasHoy As Boolean
        Dim EFileDisclaimer As Boolean
        Dim ImpDatosEsp As Boolean
        Dim F941PoR As SByte              'Planilla 941 por 0=Retencion, 1=Retencion Plus .."Planilla 943 a se incluye. 0=No,1=Si)
        Dim F941Dis As SByte              'Planilla 941 incluye Disclaimer 0=Si, 1=No)
        Dim F943Disclaimer As SByte       'Disclaimer Planilla 943 (0=Si,1=No)
        Dim FechaUltRecons As String    '2020 Señala Fecha Ultima Reconstruccion TallyCheck
        Dim MarcadoPR As Boolean
        Dim DesActArchivoTemp As SByte
        Dim tDelayed As Integer
        Dim tDelayTime As Integer
        Dim ImpIng As SByte
    End Structure

    <Serializable> Public Structure SysDat
        Dim sNombrePat As String
        Dim sDir1P As String
        Dim sDir2P As String
        Dim sCiudadP As String
        Dim sPaisP As String
        Dim sZipP As String
        Dim sDir1F As String
        Dim sDir2F As String
        Dim sCiudadF As String
        Dim sPaisF As String
        Dim sZipF As String
        Dim sTelVoz As String
        Dim sTelExt As String
        Dim sTelFax As String
        Dim sEmail As String
        Dim sNumPatSS As String
        Dim sNumPatDes As String
        Dim sNumPatSch As String
        Dim sNumComEst As String
        Dim sNumComMun As String
        Dim sPerCont As String
        Dim sPerPosi As String
        Dim sTelPCont As String
        Dim sPerPin As String
        Dim sTipoEnt As Integer
        Dim sVac1Def As String
        Dim sVac2Def As String
        Dim sEnf1Def As String
        Dim sEnf2Def As String
        Dim sUDefNom As String
        Dim sUDefCom As String
        Dim sDuenoNom As String
        Dim sDuenoTit As String
        Dim sDuenoTel As String
        Dim sCna As String
        Dim sComOper As String
        Dim sFinOper As String
        Dim sCodInd As String
        Dim sCodCla As String
        Dim sDesPor As String
        Dim sDesApo As String
        Dim sIncPor As String
        Dim sDesPlNM As Byte
        Dim sDesPoNM As String
    End Structure
    <Serializable> Public Structure W2PersonaDatos
        Dim wPerCon As String
        Dim wEmailPer As String
        Dim wTelPCont As String
        Dim wTelPExt As String
        Dim wTelFaxPer As String
        Dim wCnaFed As String
        Dim wAccess As String
        Dim wNumPat As String
    End Structure

    ''' <summary>
    ''' Replaces Compdata with a new default structure that holds only Udir and a single-space
    ''' company, then overwrites compdata.nma. Every other preference stored in that file is
    ''' discarded.
    ''' </summary>
    Public Sub CompdataXmlSave()
        ' First we have to know which folder to save to

        Directory.CreateDirectory(Udir)
        ' FileMode.Create truncates any existing file, so the new serialization never mixes with
        ' the old bytes.
        Dim DataFile As New FileStream(AppDir & "compdata.nma", FileMode.Create)

        Dim bFormatter As New BinaryFormatter
        Compdata = New CompDat
        Compdata.cUDir = Udir
        Compdata.cUCom = " "
        bFormatter.Serialize(DataFile, Compdata)
        DataFile.Close()
    End Sub
    ''' <summary>
    ''' Points Udir at a folder under the user's Documents and creates it. Compdata is then written
    ''' as it is, so cUDir keeps whatever value it already had. Declared without a type, the
    ''' function returns Nothing.
    ''' </summary>
    Public Function CompdataXmlSaveBack()
        ' First we have to know which folder to save to
        Udir = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\ZenvaNorData"

        Directory.CreateDirectory(Udir)
        Dim DataFile As New FileStream(AppDir & "compdata.nma", FileMode.Create)

        Dim bFormatter As New BinaryFormatter
        bFormatter.Serialize(DataFile, Compdata)
        DataFile.Close()
    End Function

    ''' <summary>
    ''' Saves the in-memory Compdata unchanged and leaves Udir and UCom alone, unlike SetLastFile.
    ''' </summary>
    Public Sub CompdataXmlSaveNormal()

        Dim DataFile As New FileStream(AppDir & "compdata.nma", FileMode.Create)

        Dim bFormatter As New BinaryFormatter
        bFormatter.Serialize(DataFile, Compdata)
        DataFile.Close()
    End Sub

    ''' <summary>
    ''' DatosEspFile must already be set, which ReadCompanyDefaults does. Otherwise the FileStream
    ''' constructor fails on an empty path.
    ''' </summary>
    Public Sub DatosPrepXmlSave()

        Dim DataFile As New FileStream(DatosEspFile, FileMode.OpenOrCreate)

        Dim bFormatter As New BinaryFormatter
        bFormatter.Serialize(DataFile, DatosPrep)
        DataFile.Close()
    End Sub
    ''' <summary>
    ''' Creates an empty file if none exists and leaves an existing file's contents untouched. The
    ''' AimPFiles folder must already exist, or FileStream throws.
    ''' </summary>
    Public Sub SetPrivateSystem()
        Dim DataFile As New FileStream(AppDir & "AimPFiles\ImpFil.dll", FileMode.OpenOrCreate)
        DataFile.Close()
    End Sub
    ''' <summary>
    ''' The InfoX folder must already exist. Only the W2PerCont global is written.
    ''' </summary>
    Public Sub W2PersonaDefaultSave()
        Dim DataFile As New FileStream(AppDir & "InfoX\W2PersonaCont.nma", FileMode.OpenOrCreate)
        Dim bFormatter As New BinaryFormatter
        bFormatter.Serialize(DataFile, W2PerCont)
        DataFile.Close()
    End Sub

    ''' <summary>
    ''' Startup loader. It clears the company globals, loads or creates compdata.nma, asks MariaDB
    ''' for the user's last active company, then sets the year, fonts, preparer data file and
    ''' default printer. SetFlag4 stays True from here until the last line.
    ''' </summary>
    Public Sub ReadCompanyDefaults()
        Udir = ""
        UCom = ""
        CompanyInUse = ""
        Word = ""
        If File.Exists(AppDir & "compdata.nma") Then
            Using DataFile As New FileStream(AppDir & "compdata.nma", FileMode.OpenOrCreate)

                Dim bFormatter As New BinaryFormatter
                Try
                    ' If the file exists but cannot be deserialized, for example because it was
                    ' written with a different CompDat layout, the code falls back to a fresh
                    ' default with only the data folder and a blank company.
                    Compdata = CType(bFormatter.Deserialize(DataFile), CompDat)

                Catch ex As Exception
                    'if failed because of newer Data file. do this:
                    Udir = My.Settings.ZenvorioPath("..\Documents\ZenneTec")
                    Compdata = New CompDat

                    Compdata.cUDir = Udir
                    Compdata.cUCom = " "
                End Try
            End Using
        Else
            ' On first run no compdata.nma exists, so it is created here with defaults and the
            ' data folder is created as well.
            Udir = My.Settings.ZenvorioPath("..\Documents\ZenneTec")
            If Directory.Exists(Udir) = False Then
                Directory.CreateDirectory(Udir)
            End If
            Compdata = New CompDat
            Compdata.cUDir = Udir
            Compdata.cUCom = " "
            Using DataFileX As New FileStream(AppDir & "compdata.nma", FileMode.Create)
                Dim bFormatter As New BinaryFormatter
                bFormatter.Serialize(DataFileX, Compdata)

            End Using
        End If

        ' From here on the folder comes only from Compdata, whether it was loaded or built as a
        ' default, and surrounding spaces are trimmed.
        Udir = Trim(Compdata.cUDir)

        ''change to take the last tenant/company or empty string if can't be determined
        UCom = ""
        ' The saved cUCom is ignored. The company comes only from the database lookup below and
        ' stays "" when no tenant or user is known.
        CompanyInUse = ""
        If Not String.IsNullOrWhiteSpace(LoginScreen.TenantActual) AndAlso Not String.IsNullOrWhiteSpace(LoginScreen.UsuarioActual) Then
            Try
                Using conn As New MySqlConnector.MySqlConnection(Database.GetMariaDBConnString())
                    conn.Open()
                    ' Returns the last company recorded for this tenant and user, but only if it
                    ' still exists and is active in nm_companies. COLLATE on both sides lets
                    ' columns with different collations be compared. LIMIT 1 keeps ExecuteScalar
                    ' to a single row.
                    Dim sql = "SELECT l.db_name " &
                              "FROM nm_admin.nm_last_company l " &
                              "INNER JOIN nm_admin.nm_companies c ON c.tenant_key COLLATE utf8mb4_unicode_ci = l.tenant_key COLLATE utf8mb4_unicode_ci AND c.db_name COLLATE utf8mb4_unicode_ci = l.db_name COLLATE utf8mb4_unicode_ci " &
                              "WHERE l.tenant_key=@t AND l.username=@u AND c.active=1 LIMIT 1"
                    Using cmd As New MySqlConnector.MySqlCommand(sql, conn)
                        cmd.Parameters.AddWithValue("@t", LoginScreen.TenantActual)
                        cmd.Parameters.AddWithValue("@u", LoginScreen.UsuarioActual)
                        Dim result = cmd.ExecuteScalar()
                        ' No row returns Nothing and a NULL column returns DBNull. Both leave UCom
                        ' as "".
                        If result IsNot Nothing AndAlso result IsNot DBNull.Value Then
                            UCom = result.ToString().Trim()
                        End If
                    End Using
                End Using
            Catch ex As Exception
                ' A database failure only shows a warning, and loading continues with no company
                ' selected.
                RenvoDor.Show("No se pudo recuperar la última compañía: " & ex.Message, MsgBoxStyle.Exclamation, "Atención")
            End Try
        End If
        ' This changes only the in-memory copy. It reaches disk when the printer block below or
        ' SetLastFile writes compdata.nma.
        Compdata.cUCom = UCom


        If UCom <> "" Then
            CompanyInUse = UCom
        End If

        LoadPuertoRicoZipCodes()

        ' The working year is fixed here whatever the saved data says.
        AnoInUse = "2027"

        SetFlag4 = True

        FontUse = "Courier New"
        PitchUse = 9

        ' In VB string comparison, Nothing equals "", so both an unset field and an empty one get
        ' the default font. The number 9 is stored as the string "9", because CkPitchs and
        ' ComproPitchs are String fields.
        If Compdata.CkFuentes = vbNullString Then
            Compdata.CkFuentes = "Courier New"
            Compdata.CkPitchs = 9
        End If

        If Compdata.ComproFuentes = vbNullString Then
            Compdata.ComproFuentes = "Courier New"
            Compdata.ComproPitchs = 9
        End If

        ' The preparer data lives under the roaming ApplicationData folder rather than AppDir, so
        ' each Windows user has their own file.
        Dim aimAppData As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ZenvoRio\NMPR\"

        If Directory.Exists(aimAppData) = False Then
            Directory.CreateDirectory(aimAppData)
        End If
        DatosEspFile = aimAppData & "AimDatosPrep.nmpr"

        Try
            ' OpenOrCreate makes a zero-length file on first run. Deserialize then throws, the
            ' empty Catch swallows it, and DatosPrep keeps its earlier value.
            Using fFile As New FileStream(DatosEspFile, FileMode.OpenOrCreate)
                Dim bFormatter As New BinaryFormatter

                DatosPrep = CType(bFormatter.Deserialize(fFile), DatosPreparador)

            End Using
        Catch

        End Try

        ' When no printer has been saved, the name of the system default printer, read from a new
        ' PrintDocument, is used and saved to compdata.nma immediately. A freshly defaulted
        ' Compdata always takes this path.
        FPrt = Trim(Compdata.cPrinter)

        If FPrt = vbNullString Then
            Dim LDoc As New PrintDocument
            Dim ImpX = LDoc.PrinterSettings.PrinterName
            FPrt = ImpX
            Compdata.cPrinter = FPrt
            Using DataFileX As New FileStream(AppDir & "compdata.nma", FileMode.Create)
                Dim bFormatter As New BinaryFormatter
                bFormatter.Serialize(DataFileX, Compdata)

            End Using
        End If

        SetFlag4 = False

    End Sub

    ''' <summary>
    ''' Records the current Udir and UCom in Compdata and rewrites the whole file, truncating it
    ''' with FileMode.Create.
    ''' </summary>
    Public Sub SetLastFile()

        Dim DataFile As New FileStream(AppDir & "compdata.nma", FileMode.Create)

        Dim bFormatter As New BinaryFormatter
        Compdata.cUDir = Udir
        Compdata.cUCom = UCom
        bFormatter.Serialize(DataFile, Compdata)
        DataFile.Close()

    End Sub

    ''' <summary>
    ''' Extracts from the zip at sDir the first entry whose name contains sFile. It writes into
    ''' AppDir &amp; "VelvaRa" when sDir contains "CalmeNex", and into AppDir &amp; "AimPr"
    ''' otherwise. The global answer reports the result: 0 if the file is already present or was
    ''' extracted, 255 if nothing matched or every extraction failed.
    ''' </summary>
    Public Sub UnzipFile(ByVal sDir As String, ByVal sFile As String)
        Using zbackup As New ZipFile(sDir)
        Dim ubackup As String = AppDir & If(sDir.Contains("CalmeNex"), "VelvaRa", "AimPr")
        ' When the archive file is missing, the error dialog is shown with MsgId
        ' "ZipFaltaArchivoForma" and answer is set to 255.
        If Not File.Exists(sDir) Then
            MsgId = "ZipFaltaArchivoForma"
            ErrMsgDialog.ShowDialog()
            answer = 255
            Exit Sub
        End If
        For Each e As ZipEntry In zbackup
            ' answer is reset on each entry, so a loop that ends without success leaves 255. A zip
            ' with no entries skips the loop and leaves answer at its earlier value.
            answer = 255
            ' This is a substring match. With sFile "a.frm", an entry named "forma.frm" also
            ' matches.
            If e.FileName.Contains(sFile) Then
                ' An already extracted copy is kept as it is and counted as success. Nothing is
                ' overwritten in that case.
                If File.Exists(ubackup & "\" & sFile) Then
                    answer = 0
                    Exit Sub
                Else
                    Try
                        ' The entry is extracted under ubackup using its own internal path. If
                        ' extraction throws, the loop moves on to the next matching entry.
                        e.Extract(ubackup, ExtractExistingFileAction.OverwriteSilently)
                        answer = 0
                        Exit Sub
                    Catch

                    End Try
                End If
            End If

        Next
        End Using
    End Sub

    ''' <summary>
    ''' Deletes recursively: first the files, then each subfolder through a recursive call, and
    ''' finally the folder itself once it is empty. A path that does not exist does nothing.
    ''' </summary>
    Public Sub DeleteDirectory(ByVal path As String)
        If Directory.Exists(path) Then
            Dim filePaths As String() = Directory.GetFiles(path)
            Dim sfile As String

            For Each sfile In filePaths
                File.Delete(sfile)
            Next
            Dim folderPaths As String() = Directory.GetDirectories(path)
            Dim sFolder As String
            For Each sFolder In folderPaths
                DeleteDirectory(sFolder)
            Next
            ' Delete empty subdirectory.
            Directory.Delete(path)
        End If
    End Sub
    ''' <summary>
    ''' Deserializes XML from the stream into newType. Callers must cast the Object returned.
    ''' </summary>
    Public Function Load(ByVal stream As Stream, ByVal newType As Type) As Object
        Dim xmlSer As New XmlSerializer(newType)
        Dim o As Object
        o = xmlSer.Deserialize(stream)
        Return o
    End Function

    ''' <summary>
    ''' A missing file gives a new default instance of newType, which needs a public parameterless
    ''' constructor. Any read or XML error falls through the empty Catch, and the function returns
    ''' Nothing.
    ''' </summary>
    Public Function Load(ByVal filename As String, ByVal newType As Type) As Object
        Try
            Dim fi As New System.IO.FileInfo(filename)
            If Not fi.Exists Then
                Return Activator.CreateInstance(newType)
            End If

            Using fs As New System.IO.FileStream(filename, System.IO.FileMode.Open)
            Dim o As Object
            o = Load(fs, newType)
            fs.Close()

            Return o
            End Using
        Catch
        End Try
    End Function

End Module
