Partial Module Variables
    Public licActual As String
    ''' <summary>
    ''' A custom .NET numeric format in which every # is an optional digit, so no zeros are
    ''' padded on either side and the decimal point appears only when there is a fraction.
    ''' Traced: 1234 gives "1234", 1234.5 gives "1234.5", 0.5 gives ".5", and 12.346 rounds to
    ''' "12.35". Integer digits beyond the nine placeholders are still printed, so large amounts
    ''' are not cut off.
    ''' </summary>
    Public Const F1 As String = "#########.##"
    ''' <summary>
    ''' Uses the same tag layout as EnfFor. The two constants differ only in the number inside
    ''' the leading d tag, 1.25 here against 1.00 there. Being Const, both are fixed when
    ''' compiled and cannot be reassigned at run time.
    ''' </summary>
    Public Const VacFor As String = "<d1.25><tm115><tn000><em000><en000><a240>"
    Public Const EnfFor As String = "<d1.00><tm115><tn000><em000><en000><a240>"
    ''' <summary>
    ''' The four W2 and W2c code lists are created empty when the module is first used, so Add
    ''' and Count work at once without a null check. A List keeps duplicates, so adding the same
    ''' code twice stores it twice unless the caller checks Contains first. Each list is shared
    ''' by all code that uses this module until something clears or replaces it.
    ''' </summary>
    Public CodigosForW2 As New List(Of String)
    Public CodigosForW2Print As New List(Of String)
    Public CodigosForW2c As New List(Of String)
    Public CodigosForW2cPrint As New List(Of String)
    ''' <summary>
    ''' The As ... = New form behaves exactly like As New, so this list also starts empty rather
    ''' than as Nothing.
    ''' </summary>
    Public EmpLista As List(Of String) = New List(Of String)
    ''' <summary>
    ''' No size is given, so the array is Nothing until it is assigned. Reading Length or
    ''' looping over it before then throws NullReferenceException.
    ''' </summary>
    Public FileList() As String
    Public SqlText As String
    Public ConnString As String
    Public CompanyInUse As String
    Public CompanyToConvert As String
    Public Demo As String
    ''' <summary>
    ''' An untyped ArrayList stores Object, so every item read back must be cast. Unlike the
    ''' generic lists here, an item of the wrong type is caught only at that cast, not when it
    ''' is added.
    ''' </summary>
    Public mf As ArrayList = New ArrayList
    Public CurrentRecord As String

    ' variables para manejar remoto
    Public EmpleadoEnUso, CodigoActual As String
    Public AppDir As String
    Public Constr As String
    Public NameCode As String
    Public NameCodeY As String
    Public AnoInUse As String
    Public WDir As String 'Directorio de trabajo
    ''' <summary>
    ''' LicenseFolder, LicenseFile and LicenseProductCode are plain fields, not constants, so
    ''' their starting values can be replaced at run time. Because a module holds a single
    ''' shared copy, every reader sees the latest assignment.
    ''' </summary>
    Public LicenseFolder As String = "mermeriz#"
    Public LicenseFile As String = "JunNorxc.xml"
    Public LicenseProductCode As String = "NM27"
    Public LicenseType As String = ""
    ''' <summary>
    ''' Starts False, and nothing in this module changes it.
    ''' </summary>
    Public IsAccountantLicense As Boolean = False
    Public UseForm As String
    Public CodigoEnUso As String
    ''' <summary>
    ''' In VB.NET a single As clause types every name in the list, so b1 to Fech2 (not b) are all
    ''' String, not just Fech2. The same rule applies to the other multi-name lines below, such
    ''' as the valor and cu0 to cu16 groups.
    ''' </summary>
    Public b As Object, b1, ib, c, f, Fech1, Fech2 As String
    Public MsgId As String
    Public usepage As String
    Public Revision As String = My.Application.Info.Version.ToString()
    Public LenToRW, VarToRW As String
    Public CurValue As String
    Public Udir As String
    Public PatchDir As String = String.Empty
    Public UCom As String
    Public NewDir As String
    Public UltBackDir, Word As String
    Public rv As String
    Public OtraVar As String
    Public FormToPrint As String
    Public FontUse As String
    Public FPrt As String
    Public ExcelExt As String
    Public AnoDefault As String
    ''' <summary>
    ''' The upper bound is 291, so the array has 292 slots indexed 0 to 291. Index 292 throws
    ''' IndexOutOfRangeException, and every slot starts as Nothing.
    ''' </summary>
    Public ValueList(291) As String
    ''' <summary>
    ''' A Byte holds 0 to 255. Under VB.NET's default integer overflow checks, assigning a
    ''' larger or negative Integer throws OverflowException instead of wrapping.
    ''' </summary>
    Public tr As Byte = 0
    ''' <summary>
    ''' An upper bound of 2 gives three Booleans, at indices 0, 1 and 2, all False at start.
    ''' </summary>
    Public FlagArray(2) As Boolean
    Public HayNom As Boolean = False
    Public DirToMake As String
    Public pYear As String
    Public lRes As String
    Public TDelay As Integer 'Para activar el delay de ingreso de datos
    ''' <summary>
    ''' SByte is signed, with a range of -128 to 127. It can therefore carry negative values
    ''' that the Byte fields cannot, but it overflows above 127.
    ''' </summary>
    Public ImpAbrirPanel As SByte
    Public DatosEspFile As String
    ''' <summary>
    ''' Nineteen fields, valor plus valor1 through valor18, all String because of the single As
    ''' clause.
    ''' </summary>
    Public valor, valor1, valor2, valor3, valor4, valor5, valor6, valor7, valor8, valor9, valor10, valor11, valor12, valor13, valor14, valor15, valor16, valor17, valor18 As String
    Public msg As String
    Public ConActiveList As New List(Of String) 'Lista todos los empleados 
    Public ConInactiveList As New List(Of String) 'Lista todos los empleados inactivos
    Public DepList As New List(Of String)

    Public ProyList As New List(Of String)
    Public CatList As New List(Of String)
    Public WorkList As New List(Of String)
    Public EntList As New List(Of String)
    Public BankList As New List(Of String)
    Public DepListForRep As New List(Of String)
    Public RestartProgram As Boolean = False 'Usada para saber si la aplicacion debe arrancar de nuevo
    Public RDone As Boolean = False
    Public IDNumber As String 'Si hay que pedir el Id
    Public PreCompanyInUse As String = ""
    ''' <summary>
    ''' TotTmp, Nbre, ValueRow and TotBal are unsized arrays. They stay Nothing until
    ''' assigned, so check for Nothing before indexing them.
    ''' </summary>
    Public TotTmp() As String
    Public FechaMasReciente As String
    Public FechaMasVieja As String
    Public FechaEnUso As String
    Public Nbre As String()
    Public EmpleadoNominaEnUso As String = ""
    Public DateCurrent, DateTotal As String
    Public ModoEntry As SByte
    Public YearMonths As SByte
    ''' <summary>
    ''' All five are Integer through the shared As clause and start at 0.
    ''' </summary>
    Public OverlayLeft, OverlayTop, OverlayWidth, OverlayHeight, Index9 As Integer
    Public FieldBuffer As String
    Public MargT, MargL, MargR, MargB, cuy, cux, cy1, CutY3, TotalPages As Integer
    ''' <summary>
    ''' cu0 through cu16 are seventeen Integer fields, numbered from 0 rather than
    ''' 1.
    ''' </summary>
    Public cu0, cu1, cu2, cu3, cu4, cu5, cu6, cu7, cu8, cu9, cu10, cu11, cu12, cu13, cu14, cu15, cu16 As Integer
    Public MaxTotal, MinimumIndex, PitchUse, CutZ, CutB, CutC As Integer
    Public SNumSer As String
    Public FechaPorc As String
    Public FileToOpen As String
    Public FileToSave, FileTemp, FileToPrint, FileConverted As String
    Public FileInUse, FileNeg As Integer
    ''' <summary>
    ''' Long rather than Integer, so it can hold sizes above Integer.MaxValue, which is
    ''' 2,147,483,647.
    ''' </summary>
    Public FileNegSize As Long
    Public FileNow, Fils, Fils2 As Integer
    Public FileForWarning As String
    Public Flag, Flag1, Flag7, SFlag, FlagM As Integer
    Public IsModified, flags As Boolean

    Public TotEmpActive As Long
    Public TotEmpInactive As Long
    '#########################DECLARACIONES PARA PORTADA ########################
    Public PDFCreatorScaleToPrinter As Boolean
    Public SetFlag4 As Boolean
    Public CompOn As Boolean
    Public FFPrt As Boolean
    Public FlagStart As Boolean
    Public Down As Boolean
    Public ActiveToggle As Boolean
    Public Switch1 As Boolean
    Public Switch2 As Boolean
    Public Switch3 As Boolean
    Public Switch4 As Boolean
    Public Flag3 As Boolean
    Public flagi As Boolean
    ''' <summary>
    ''' Counter and LoopCounter through LoopCounter5 are Long, but LoopCounter6 is Integer.
    ''' Arithmetic that mixes them widens to Long, and assigning a Long above 2,147,483,647 back
    ''' into LoopCounter6 throws OverflowException.
    ''' </summary>
    Public Counter As Long
    Public CounterY As Long
    Public LoopCounter As Long
    Public LoopCounter2 As Long
    Public LoopCounter3 As Long
    Public LoopCounter4 As Long
    Public LoopCounter5 As Long
    Public LoopCounter6 As Integer
    Public ValueRow As String()
    Public valx As Long
    Public valz As Long
    Public valy As Long
    ''' <summary>
    ''' valcal is Decimal while valx, valy and valz are Long. A fraction stored here keeps its
    ''' digits, but assigning it to one of the Long fields rounds it to a whole number. Because
    ''' VB ignores case, a new field named ValCal would clash with this one, though valCal1 and
    ''' the others below are distinct names.
    ''' </summary>
    Public valcal As Decimal
    Public valz1 As Integer
    Public valz2 As Integer
    Public valz3 As Integer
    Public VersionCounter As Integer
    ''' <summary>
    ''' Decimal works in base 10, so currency sums such as 0.10 + 0.20 come out exactly 0.30,
    ''' which Double does not guarantee.
    ''' </summary>
    Public Amt As Decimal
    Public TranAct As Integer
    Public TranNow As Integer
    Public SiWpd As Boolean
    Public answer As Integer
    ''' <summary>
    ''' PTy through FlagRow941 are Byte fields limited to 0 to 255, all 0 at start.
    ''' </summary>
    Public PTy As Byte
    Public PrintImage As Byte
    Public TransferFlag As Boolean
    Public flagg As Byte
    Public PosPapel As Byte
    Public FileEnabled As Byte
    Public FlagRow941 As Byte
    '#########################DECLARACIONES PARA EL LIQUIDADOR#####################
    Public c1 As Decimal
    Public c2 As Decimal
    Public c3 As Decimal
    Public c4 As Decimal
    Public c5 As Decimal
    Public c6 As Decimal
    Public Max As Decimal

    ''' <summary>
    ''' ValCalT1 to ValCalT8 and valCal1 to valcal20 are separate Decimal fields. The mixed
    ''' casing of valCal and valcal is only spelling, because VB identifiers ignore case.
    ''' </summary>
    Public ValCalT1 As Decimal
    Public ValCalT2 As Decimal
    Public ValCalT3 As Decimal
    Public ValCalT4 As Decimal
    Public ValCalT5 As Decimal
    Public ValCalT6 As Decimal
    Public ValCalT7 As Decimal
    Public ValCalT8 As Decimal
    Public valCal1 As Decimal
    Public valCal2 As Decimal
    Public valCal3 As Decimal
    Public valCal4 As Decimal
    Public valCal5 As Decimal
    Public valCal6 As Decimal
    Public valCal7 As Decimal
    Public valCal8 As Decimal
    Public valCal9 As Decimal
    Public valCal10 As Decimal
    Public valcal11 As Decimal
    Public valcal12 As Decimal
    Public valcal13 As Decimal
    Public valcal14 As Decimal
    Public valcal15 As Decimal
    Public valcal16 As Decimal
    Public valcal17 As Decimal
    Public valcal18 As Decimal
    Public valcal19 As Decimal
    Public valcal20 As Decimal

    Public MaxO As Decimal

    Public TotBal() As String
    '#######################DECLARACIONES PARA REPORTES ANUALES###########

    Public SocialSecurityEmployeeRate As Decimal           ' %SSo Empl
    Public SocialSecurityPatronalRate As Decimal           ' %SSo Patr
    Public MedicareEmployeeRate As Decimal           ' %Med Empl
    Public MedicarePatronalRate As Decimal           ' %Med Patr
    Public IncapacityEmployeeRate As Decimal           ' % Inc Empl
    Public IncapacityPatronalRate As Decimal           ' % Inc Patr
    Public DisabilityEmployeeRate As Decimal           ' % Ded   Empl
    Public DisabilityFederalRate As Decimal           ' % Ded   Fed
    Public SchoolChoferRate As Decimal           ' % SchoE Empl
    Public pMaxSS As Decimal           ' Max.SSo Empl
    Public pBono As Decimal           ' % Bonif     W2
    ' Variables to hold the various taxes.
    Public TotalSubjectMedicalR As Decimal           ' Tot.Suj.Met.Reg
    Public TotalSubjectMedicalA As Decimal           ' Tot.Suj.Met.Alt
    Public TotalSocialSecurityS As Decimal           ' Tot.Suj.SSo Personal
    Public TotalSocialSecurityA As Decimal           ' Tot.Suj.SSo Allied
    Public TotalDisabilityMedicalR As Decimal           ' Total Ded.Met.Reg
    Public TotalMedicalReimbursementR As Decimal           ' Medicare Regular
    Public TotalMedicalReimbursementA As Decimal           ' Medicare Regular
    Public GrandTotalSubjectMr2 As Decimal           ' Tot.Suj.Met.Reg
    Public GrandTotalSubjectMa2 As Decimal           ' Tot.Suj.Met.Alt
    Public GrandTotalMedicalReimbursementR As Decimal           ' Medicare Regular
    Public GrandTotalMedicalReimbursementA As Decimal           ' Medicare Regular
    Public TotalDisabilityMedicalA As Decimal           ' Total Ded.Met.Alt
    Public TotalDisability As Decimal           ' Total Deduc.Estatal
    Public TotalIncapacity As Decimal           ' Total Ded.Incapac.
    Public TotalSchoolChofer As Decimal           ' Total Ded.Sch.Chofer
    Public TotalIncome As Decimal           ' Total Ded.In.Competi
    Public TotalSocialSecurityDeduction As Decimal           ' Total Ded.SSoc.Pers.
    Public TotalSocialSecurityDeductionA As Decimal           ' Total Ded.SSo Allied
    Public TPagos As Decimal           ' Total Pagos
    Public TMedicaR As Decimal           ' Total Medicare Regu
    Public TMedicaA As Decimal           ' Total Medicare Regu
    Public TotalSocialSecurityR As Decimal           ' Total SSoc Sujeto R
    Public TotalSocialSecurityAmount As Decimal           ' Total SSoc Sujeto A
    Public TIncTax As Decimal           ' Total Incap Income T
    Public TIncapR As Decimal           ' Total Incapacidad Re
    Public TIncapP As Decimal           ' Total Incapacidad Pa
    Public TSChofR As Decimal           ' Total Sch.Chof.Reg
    Public TSChofP As Decimal           ' Total Sch.Chof.Patro
    Public TotalFederalDisability As Decimal           ' Total Deduc.Federale
    Public TAdici1 As Decimal           ' Total Adicional #1
    Public TAdici2 As Decimal           ' Total Adicional #2
    Public TAdici3 As Decimal           ' Total Adicional #3
    Public TAdici4 As Decimal           ' Total Adicional #4
    Public TAdici5 As Decimal           ' Total Adicional #5
    Public TotalFixedDeduction1 As Decimal           ' Total Ded.Fija #1
    Public TotalFixedDeduction2 As Decimal           ' Total Ded.Fija #2
    Public TotalFixedDeduction3 As Decimal           ' Total Ded.Fija #3
    Public TotalRetirementFund As Decimal           ' Total Fondo Retiro
    Public TotalQuotaPlan1 As Decimal           ' Total Deduc.Pla.Caf.
    Public TotalQuotaPlan2 As Decimal           ' Total Deduc.Pla.Caf.
    Public TotalNonQuotaPlan As Decimal           ' Total Plan.No Cal-T
    Public TotalNonTaxablePayment1 As Decimal           ' Total Pago No Trib1
    Public TotalNonTaxablePayment2 As Decimal           ' Total Pago No Trib2
    Public TPagNoTri As Decimal           ' Total Pago No Tripl
    Public TNetoNom As Decimal           ' Total Neto Nomina
    Public TNeto As Decimal           ' Total Neto
    Public TotalIncapacityS As Decimal           ' Total Suj a INCenti
    Public TotalVacation As Decimal           ' Total Vacaciones
    Public TotalSick As Decimal           ' Total Enfermedad
    Public TotalMaternity As Decimal           ' Total Maternidad
    ''' <summary>
    ''' Temp, TSemanas and DTemp are Integer counts. They are the only fields in this block that
    ''' are not Decimal.
    ''' </summary>
    Public Temp As Integer           ' Total Empleados
    Public TPropinas As Decimal           ' Total Propinas
    Public TPropinasNs As Decimal           ' Tot.Propinas No Sujetas
    Public TSemanas As Integer           ' Total No-trabajados
    Public TComisiones As Decimal
    Public DTemp As Integer           ' Para saber cuando el
    Public TPlanCua As Decimal           ' Total Plan Cafeteria
    Public TConcesiones As Decimal           ' Total Concesiones
    Public TFondoRetiro As Decimal           ' Total Fondo Retiro
    Public TGastoRem As Decimal           ' Total Gasto de Rept
    Public TUserDef As Decimal
    Public TotalSavingsDouble As Decimal           ' Total Ahoro y Dupag
    Public TotalSalaryCut As Decimal
    Public TDonatiT As Decimal
    Public TSSMedAPagarR As Decimal
    Public TSSMedAPagarA As Decimal
    Public TotalSubjectMr2 As Decimal           ' Tot.Suj.Met.Reg
    Public TotalSubjectMa2 As Decimal           ' Tot.Suj.Met.Alt
    ''' <summary>
    ''' The grand totals start at 0. Because they are module fields, they keep their sums across
    ''' every use until code sets them back. Nothing in this module resets them.
    ''' </summary>
    Public GrandTotalSubjectR As Decimal           ' Tot.Suj.Met.Reg
    Public GrandTotalSubjectA As Decimal           ' Tot.Suj.Met.Alt
    Public GrandTotalSocialSecurityS As Decimal           ' Tot.Suj.SSo Personal
    Public GrandTotalSocialSecurityA As Decimal           ' Tot.Suj.SSo Allied
    Public GrandTotalDisabilityMedicalR As Decimal           ' Total Ded.Met.Reg
    Public GrandTotalDisabilityMedicalA As Decimal           ' Total Ded.Met.Alt
    Public GrandTotalDisability As Decimal           ' Total Deduc.Estatal
    Public GrandTotalIncapacity As Decimal           ' Total Ded.Incapac.
    Public GrandTotalSocialSecurityDeduction As Decimal           ' Total Ded.SSoc.Pers.
    Public GrandTotalSocialSecurityDeductionA As Decimal           ' Total Ded.SSo Allied
    Public TTPagos As Decimal           ' Total Pagos
    Public TTMedicaR As Decimal           ' Total Medicare Regu
    Public TTMedicaA As Decimal           ' Total Medicare Regu
    Public GrandTotalSocialSecurityR As Decimal           ' Total SSoc Sujeto R
    Public GrandTotalSocialSecurityAmount As Decimal           ' Total SSoc Sujeto A
    Public TTIncTax As Decimal           ' Total Incap Income T
    Public TTIncapR As Decimal           ' Total Incapacidad Re
    Public TTIncapP As Decimal           ' Total Incapacidad Pa
    Public TTSChofR As Decimal           ' Total Sch.Chof.Reg
    Public TTSChofP As Decimal           ' Total Sch.Chof.Patro
    Public GrandTotalFederalDisability As Decimal           ' Total Deduc.Federale
    Public TTAdici1 As Decimal           ' Total Adicional #1
    Public TTAdici2 As Decimal           ' Total Adicional #2
    Public TTAdici3 As Decimal           ' Total Adicional #3
    Public TTAdici4 As Decimal           ' Total Adicional #4
    Public TTAdici5 As Decimal           ' Total Adicional #5
    Public TTDedFi1 As Decimal           ' Total Ded.Fija #1
    Public TTDedFi2 As Decimal           ' Total Ded.Fija #2
    Public TTDedFi3 As Decimal           ' Total Ded.Fija #3
    Public TTFonReT As Decimal           ' Total Fondo Retiro
    Public TTDPlaC1 As Decimal           ' Total Deduc.Pla.Caf.
    Public TTDPlaC2 As Decimal           ' Total Deduc.Pla.Caf.
    Public TTPlNoCT As Decimal           ' Total Plan.No Cal-T
    Public TTPagNoT1 As Decimal           ' Total Pago No Trib1
    Public TTPagNoT2 As Decimal           ' Total Pago No Trib2
    Public TTPagNoTri As Decimal           ' Total Pago No Tripl
    Public TTNetoNom As Decimal           ' Total Neto Nomina
    Public TTNeto As Decimal           ' Total Neto
    Public GrandTotalIncapacityS As Decimal           ' Total Suj a INChala
    Public GrandTotalVacation As Decimal           ' Total Vacaciones
    Public GrandTotalSick As Decimal           ' Total Enfermedad
    ''' <summary>
    ''' TTemp and TTSemanas stay Integer like their running partners. A sum above 2,147,483,647
    ''' throws OverflowException rather than wrapping.
    ''' </summary>
    Public TTemp As Integer           ' Total Empleados
    Public TTPropinas As Decimal           ' Total Propinas
    Public TTPropinasNs As Decimal ' Tot.Propinas No Sujetas
    Public TTSemanas As Integer ' Total No-trabajados
    Public TTComisiones As Decimal
    Public TTPlanCua As Decimal ' Total Plan Cafeteria
    Public TTConcesiones As Decimal ' Total Concesiones
    Public TTFondoRetiro As Decimal ' Total Fondo Retiro
    Public TTGastoRem As Decimal ' Total Gasto de Rept
    Public TTUserDef As Decimal
    Public GrandTotalSalaryCut As Decimal
    Public TTDonatiT As Decimal
    Public GrandTotalMaternity As Decimal ' Total Maternidad
    Public TTSSMedAPagarR As Decimal
    Public TTSSMedAPagarA As Decimal
    Public GrandTotalSavingsDouble As Decimal ' Total Ahoro y Dupag
    '#########################DECLARACIONES  ADICIONALES PARA FUNCION SS#########################
    Public SummaryR2 As Decimal           ' Total Ded.Met.Reg
    Public SummaryA2 As Decimal           ' Total Medicare Regular
    Public valR As Decimal
    '#########################DECLARACIONES  DATOS DE EMPLEADO ##################################
    Public eActivo As Byte
    Public eBorrar As Byte
    Public eCodigo As String
    Public eNombre As String
    Public eInicial As String
    Public eApelPat As String
    Public eApelMat As String
    Public eDir1 As String
    Public eDir2 As String
    Public eCiudad As String
    Public ePais As String
    Public eZipCode As String
    ''' <summary>
    ''' Kept as String, so leading zeros and separators stay exactly as entered. Converting it
    ''' to a number would drop leading zeros.
    ''' </summary>
    Public EmployeeSocialSecurityNumber As String
    Public eEstCiv As String
    ''' <summary>
    ''' A Byte, so the count cannot exceed 255 or go below 0 without an OverflowException.
    ''' </summary>
    Public eDepen As Byte
    Public eExenc As String
    Public EmployeeServiceTime As String
    Public EmployeeVoicePhone As String
    Public EmployeePhoneExtension As String
    Public EmployeeEmergencyPhone As String
    Public eEmail As String
    Public eClaFondo As String
    ''' <summary>
    ''' The date fields from here to eFechaEnf are Strings. Comparing them with &lt; or sorting
    ''' them compares text character by character, so "10" sorts before "9". Parse them to Date
    ''' before comparing or doing arithmetic.
    ''' </summary>
    Public eFechaIng As String
    Public eFechaNac As String
    Public eFechaCese As String
    Public eFechaVac As String
    Public eFechaEnf As String
    Public eDepartam As String
    Public eProyecto As String
    Public eCategori As String
    Public eEntidad As String
    Public ePuesto As String

    Public eLicencia As String
    Public eTipoHor1 As Decimal
    Public eTipoHor2 As Decimal
    Public eTipoHor3 As Decimal

    ''' <summary>
    ''' Each amount eDedFija1 to eDedFija3 has a String partner eDFijaCo1 to eDFijaCo3 with the
    ''' same digit. They are separate fields, so changing one does not touch its partner.
    ''' </summary>
    Public eDedFija1 As Decimal
    Public eDedFija2 As Decimal
    Public eDedFija3 As Decimal
    Public eDFijaCo1 As String
    Public eDFijaCo2 As String
    Public eDFijaCo3 As String
    Public eHoraVac As Decimal
    Public eHoraEnf As Decimal
    ''' <summary>
    ''' The weekly, biweekly, fortnightly and monthly salary fields are independent Decimals.
    ''' Nothing in this module keeps them consistent with one another.
    ''' </summary>
    Public eSueldSem As Decimal
    Public eSuelBSem As Decimal
    Public eSueldQui As Decimal
    Public eSueldMen As Decimal
    Public ePorcient As Decimal
    Public ePorcAdic As Decimal
    Public eCantAdic As Decimal
    ''' <summary>
    ''' The flags from eVacVenc to eRetenSch are Byte, not Boolean, so any value from 0 to 255
    ''' fits. Code that tests them decides how a nonzero value other than 1 is treated.
    ''' </summary>
    Public eVacVenc As Byte
    Public eConces As Byte
    Public eUsarPorc As Byte
    Public eUsarCant As Byte
    Public EmployeeAgricultural As Byte
    Public eEmpParc As Byte
    Public EmployeeMinimumWageGroup As Byte
    Public EmployeeAge16To26 As Byte
    Public eCusCompa As Short
    Public eEmpVeter As Short
    Public eEmpMssrr As Short
    Public eRetenSch As Byte
    '########################## Formulas para Calculos para Vacaciones y Enfermedad ################
    Public EmployeeVacationFormula1 As String
    Public EmployeeVacationFormula2 As String
    Public EmployeeVacationFormula3 As String
    Public EmployeeVacationFormula4 As String
    Public EmployeeSickFormula1 As String
    Public EmployeeSickFormula2 As String
    Public EmployeeSickFormula3 As String
    Public EmployeeSickFormula4 As String
    '#########################################
    Public ePagoTrib1 As Decimal
    Public ePagoTrib2 As Decimal
    Public ePagoTrib3 As Decimal
    Public ePagoNoTrib1 As Decimal
    Public ePagoNoTrib2 As Decimal
    Public ePagoNoTrib3 As Decimal
    Public ePlanCua1 As Decimal
    Public ePlanCua2 As Decimal
    Public ePlanNoCua As Decimal
    '########################## Comisiones Adicionales Para info de empleado ################
    Public ePagoTribCom1 As String
    Public ePagoTribCom2 As String
    Public ePagoTribCom3 As String
    Public ePagoNoTribCom1 As String
    Public ePagoNoTribCom2 As String
    Public ePagoNoTribCom3 As String
    Public ePlanCuaCom1 As String
    Public ePlanCuaCom2 As String
    Public ePlanNoCuaCom As String
    '########################################## Depósito directo ################################
    Public ePDRutaCuentaE As String
    Public ePDDIgCuentaE As String
    Public ePDNumCuentaE As String
    ''' <summary>
    ''' Integer? is Nullable(Of Integer) and starts as Nothing, so HasValue tells an unset value
    ''' apart from an explicit 0. Reading .Value while it is Nothing throws
    ''' InvalidOperationException.
    ''' </summary>
    Public ePDCKOAhorro As Integer?
    Public ePDOKPreNote As Integer?

    ' Porcentajes y Montos Maximos a ser usados durante el proceso de nomina
    ' y reportes
    Public pSSoEmp As Decimal
    Public pSSoPat As Decimal
    Public pMedEmp As Decimal
    Public pMedPat As Decimal
    Public pIncEmp As Decimal
    Public pIncPat As Decimal
    Public pSchEmp As Decimal
    Public SchoolPatronalCap As Decimal
    Public DisabilityStateCap As Decimal
    Public DisabilityFederalCap As Decimal
    Public pMaxSSo As Decimal
    Public pMaxDes As Decimal
    Public pMaxInc As Decimal
    Public pMaxBon As Decimal

    ''' <summary>
    ''' Both values are Const, so changing either one requires a rebuild. The local path is
    ''' absolute, so it does not follow AppDir or WDir, and the remote and local file names
    ''' differ.
    ''' </summary>
    Public Const MaximumsFileUrl As String = "https://updates.example/Patches/Maximos_File.nbo"
    Public Const MaximumsFileLocal As String = "C:\Zenvorio\Aim.nmbo\AimDefTable\Aim_Maximos_File.nbo"

    '#########################DECLARACIONES PC139 y Siguientes ###########
    Public TotalNodes As Integer
    ''' <summary>
    ''' CkCompTrans and CkCompTPrn are created empty. A List of Integer accepts duplicate
    ''' numbers.
    ''' </summary>
    Public CkCompTrans As New List(Of Integer)
    Public CkCompTPrn As New List(Of Integer)
    ''' <summary>
    ''' Starts as an empty list and keeps every entry added, including repeats.
    ''' </summary>
    Public NominasAgricolasSospechosas As New List(Of String)
    Public ErrorMessageTxt As String = ""

    ' Names part 2's own code reads for the same values
    Public Property ScratchText As String
        Get
            Return b
        End Get
        Set(value As String)
            b = value
        End Set
    End Property
    Public Property InputBuffer As String
        Get
            Return ib
        End Get
        Set(value As String)
            ib = value
        End Set
    End Property
    Public Property ContextText As String
        Get
            Return c
        End Get
        Set(value As String)
            c = value
        End Set
    End Property
    Public Property FormatText As String
        Get
            Return f
        End Get
        Set(value As String)
            f = value
        End Set
    End Property
    Public Property UserCommand As String
        Get
            Return UCom
        End Get
        Set(value As String)
            UCom = value
        End Set
    End Property
    Public Property Amount As Decimal
        Get
            Return Amt
        End Get
        Set(value As Decimal)
            Amt = value
        End Set
    End Property

    Public Sub ValraNoActivateOnline()
    End Sub
End Module
