Imports System.IO
''' <summary>
''' Declares shared record structures and one module-wide instance of each, which the rest of the
''' program reads and fills. Only the CompDat record in Compdata is saved here: it is
''' binary-serialized as a whole to compdata.nma under AppDir. SetLastFile first copies Udir and
''' UserCommand into that record, so those two values must be set before it is called.
''' DeleteDirectory removes a folder tree depth-first, and Load reads an object of a type the caller
''' chooses from an XML stream.
''' </summary>
Module FileDefinition

    Public Structure EmpleadoEnUso
        Public MyLockNmb As Integer
        Public NombreEmp As String
    End Structure
    Public NomEmps As EmpleadoEnUso
    ''' <summary>
    ''' The Serializable attribute is required before BinaryFormatter will write a structure, and
    ''' every field type must be serializable too, so a new field of a non-serializable type makes
    ''' Serialize throw.
    ''' </summary>
    <Serializable()> Public Structure SystemSettings 'SysData.dat
        Dim sNombrePat, sDir1P, sDir2P, sCiudadP, sPaisP, sZipP, sDir1F, sDir2F, sCiudadF, sPaisF, sZipF, sTelVoz, sTelExt, sTelFax, sEmail, sNumPatSS, sNumPatDes, sNumPatSch, sNumComEst, sNumComMun, sPerCont, sPerPosi, sTelPCont, sPerPin As String
        Dim sTipoEnt As Integer
        Dim sVac1Def, sVac2Def, sEnf1Def, sEnf2Def, sUDefNom, sUDefCom, sDuenoNom, sDuenoTit, sDuenoTel, sCna, sComOper, sFinOper, sCodInd, sCodCla, sDesPor, sDesApo, sIncPor As String
        Dim sDesPlNM As Byte
        Dim sDesPoNM As String
    End Structure
    Public SysDatos As SystemSettings
    <Serializable()> Public Structure DatosPreparador
        Dim EspTitulo As String
        Dim EspImpDatos As Boolean
        Dim EspNom, EspDir1, EspDir2, EspMun, EspPais, EspZip, EspSS, EspReg, EspNomPatr, EspSSPatr As String
        Dim EspCProp As Boolean
        Dim EspPTIN, EspTel, EspUsername, EspPassword, EspEmail As String
        Dim EspPPrac As String
        Dim PersonaContacto, TelContactoVox, TelContactoExt, TelContactoFax, PersonaEmail As String
    End Structure
    Public DatosPrep As DatosPreparador
    <Serializable()> Public Structure W2PersonaDatos
        Dim wPerCon, wEmailPer, wTelPCont, wTelPExt, wTelFaxPer, wCnaFed, wAccess, wNumPat As String
    End Structure
    Public W2PerCont As W2PersonaDatos
    ''' <summary>
    ''' VB array bounds are upper indices, not counts: ControlTexts(20) holds 21 slots (0 to 20),
    ''' FlagValues(1) holds 2 and Modv(5) holds 6.
    ''' </summary>
    Public ControlTexts(20) As String
    Public FlagValues(1) As String
    Public Modv(5) As String
    <Serializable()> Public Structure UsageRecord 'Aim.dat para saber cuantas aniversarios en un mismo rango de fechas usando Activar Recordatorios
        Dim Date2 As String
        Dim Veces As Byte
    End Structure
    ''' <summary>
    ''' BinaryFormatter records each field's name and type, so this field list defines what is
    ''' written to compdata.nma, and renaming a field or changing its type changes that format.
    ''' </summary>
    <Serializable()> Public Structure CompDat 'Archivo CompDat.dat
        Dim cUDir, cUCom, cPrinter, cUFormaUsada As String
        Dim PDFCreatorScale As Boolean
        Dim cImpresoraoReader As Byte
        Dim cImpColorOno As Boolean 'False es color, True es Black and White
        Dim AutoUpdate As Boolean
        Dim CtaQbw1, CtaQbw2, CtaQbw3, CtaQbw4, CkFuentes, CkPitchs, CkUltImp, ComproFuentes, ComproPitchs As String
        Dim ComproUnoSolo, EmailTodosQT, ImpCkOComp As Boolean
        Dim ImpSort, ImpDebI As SByte
        Dim CMTot As Byte, ExpQoP As SByte
        Dim UnaCol, DosCol, TreCol As Byte
        Dim UltBackDir, UltBackRes, UltResDir As String
        Dim AnoComienza, AnoTermina As Integer 'Estos se eliminarian a no ser que se quiera dar diferencia entre un archivo y otro
        Dim NomDecOMin As Boolean 'True es nombre, Decodificado; false es nombre en Minusculas
        Dim TNomEnUso As Byte
        Dim MosPorARA, MosPorQue, MosTipoRep As Byte
        Dim MosTotales, MosNumCks As Boolean
        Dim MosUltDPC As String
        Dim MosPorQueE As Byte
        Dim MosTotalesE, MosTotPorMes As Boolean
        Dim MosActInac, EscRegAgr As Byte
        Dim AnaCom, AnaCon, AnaPro, AnaUDe, AnaDFi, AnaDAd, AnaPTr, AnaPNr, AnaODe As Boolean
        Dim W2Sort As Integer
        Dim W2ImpTel, W2ImpHojaTot As Boolean
        Dim aTipoHora3, aDedFija2, aDedFija3, aPagTrib2, aPagTrib3, aPagNoTrib2, aPagNoTrib3, aPlanCua2, aPlanCua3, aPlanNoCua, aExenConc, aHorasVac, aHorasEnf, aPorcRet, aCantRet, aEmpAgric, aEmpParci, aCustCom, aVeteran, aRetSCho As Boolean
        Dim ssImpDatosEspSS, ssImpPersCont, ssImpPerDiscutir, ssMensOBiSemanal As Short
        Dim itAgencia, itTipoIns, itTipCodA As Short
        Dim itTipCodB As String
        Dim DICambDir As Short
        Dim DIPorDec, DIPorAdi As Decimal
        Dim DIImpDes, DIImpLis As Boolean
        Dim MosAscDes As Byte
        Dim ImpFecHoy As Byte
        Dim GranTot, TotalMes, CalIncSiNo As Boolean
        Dim PMUlt As Integer
        Dim pSOpt As Integer
        Dim pQBco As Byte
        Dim MostScrVerLim, MostNoMasHoy, EFileDisclaimer, ImpDatosEsp As Boolean
        Dim F941PoR, F941Dis As SByte
        Dim F943Disclaimer As SByte
        Dim FechaUltRecons As String
        Dim MarcadoPR As Boolean
        Dim DesActArchivoTemp As SByte
        Dim tDelayed As Integer
        Dim tDelayTime As Integer
        Dim ImpIng As SByte 'Si ordena importar empleados por numero de FileDef(2) o por empleado en Orden Alfabetico(1)
    End Structure
    Public TimeVr As TimeVer
    <Serializable()> Public Structure TimeVer 'TimeVer.dat
        Dim Date1 As String
    End Structure
    ''' <summary>
    ''' Both save routines write this one instance, so callers change its fields first and then call
    ''' a save.
    ''' </summary>
    Public Compdata As CompDat
    ''' <summary>
    ''' AppDir is joined to the file name with no separator added, so it must already end with a
    ''' path separator for the file to land inside that folder.
    ''' </summary>
    Public Sub CompdataXmlSaveNormal() 'New 2009
        Dim fs As New FileStream(AppDir & "compdata.nma", FileMode.Create)
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        formatter.Serialize(fs, Compdata)
        ' Close flushes the serialized bytes and releases the file, so a later save can open it
        ' again.
        fs.Close()
    End Sub
    ''' <summary>
    ''' Does the same save as CompdataXmlSaveNormal, but first stores Udir and UserCommand into
    ''' cUDir and cUCom so that the last folder and command are saved along with the other settings.
    ''' </summary>
    Public Sub SetLastFile()
        Dim fs As New FileStream(AppDir & "compdata.nma", FileMode.Create)
        Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Compdata.cUDir = Udir : Compdata.cUCom = UserCommand
        formatter.Serialize(fs, Compdata)
        fs.Close()
    End Sub
    ''' <summary>
    ''' Works bottom-up because Directory.Delete without a recursive flag fails on a folder that
    ''' still has contents. For A holding f.txt and B\g.txt, it deletes f.txt, then recurses into B
    ''' to delete g.txt and B, and finally deletes A. A path that does not exist is skipped without
    ''' error.
    ''' </summary>
    Public Sub DeleteDirectory(path As String) 'New 2010
        If Directory.Exists(path) Then
            Dim files As String() = Directory.GetFiles(path)
            For Each filePath As String In files : File.Delete(filePath) : Next
            Dim dirs As String() = Directory.GetDirectories(path)
            For Each dir As String In dirs : DeleteDirectory(dir) : Next
            Directory.Delete(path)
        End If
    End Sub
    Public PrimaryFilePath As String
    Public SecondaryFilePath As String
    Public LockNumber As Integer
    Public Tmp() As String
    ''' <summary>
    ''' Builds an XmlSerializer for newType and reads one object starting at the stream's current
    ''' position. The result is typed Object, so callers cast it to newType. The stream is left
    ''' open, and closing it is the caller's job.
    ''' </summary>
    Public Function Load(ByVal stream As System.IO.Stream, ByVal newType As Type)
        Dim myXmlSerializer As New System.Xml.Serialization.XmlSerializer(newType)
        Return myXmlSerializer.Deserialize(stream)
    End Function
End Module
