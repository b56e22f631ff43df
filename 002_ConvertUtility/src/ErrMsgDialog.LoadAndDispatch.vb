Partial Public Class ErrMsgDialog
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the form loads and fills the dialog from shared state. It first puts the buttons
    ''' back to a single OK button. It then takes the message from MsgDefault when IsModified is
    ''' True, or from the member matched to MsgId otherwise. Finally it writes msg into Lb1 and
    ''' passes answer through the form's Tag. The per-key members run after the button reset and
    ''' before Lb1 is set, so any button or text change they make stands, and the msg they leave is
    ''' what the label shows.
    ''' </summary>
    Public Sub ErrMsgDialog_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The ReSize1 component is switched on first, before any control's visibility or text
        ' changes below, so it is already active while the rest of this setup runs.
        ReSize1.Enabled = True

        ' Every load starts from the same baseline: only FirstButton stays visible and the other
        ' three buttons are hidden, whatever an earlier message left on this form. A message
        ' member that needs a second or third choice has to make those buttons visible again after
        ' this point, and the dispatch below runs late enough to do that.
        SecondButton.Visible = False
        ThirdButton.Visible = False
        bt3.Visible = False
        ReleaseButton.Visible = False
        ' OK is only the default caption. The chosen member runs afterwards and may relabel
        ' FirstButton, while Case Else and any member that leaves the button alone keep OK.
        FirstButton.Text = "OK"

        ' IsModified takes priority over MsgId: when it is True the key is never read, so even a
        ' valid key set by the caller is ignored and MsgDefault decides the text. Nothing in this
        ' method sets IsModified back, so it keeps whatever value it had when Load began, and
        ' every later load behaves the same way until something else changes it.
        If IsModified = True Then
            ' MsgDefault works with the same reset buttons as the key path, and its msg reaches
            ' Lb1 through the shared lines after label 1.
            MsgDefault()
            ' GoTo 1 skips the whole Select but still lands on the closing lines, so Lb1 and the
            ' answer round trip also run on this path. An Exit Sub here would leave Lb1 untouched
            ' and skip the Tag step.
            GoTo 1
        End If

        ' Matching is plain VB string equality, so the Option Compare setting in effect decides
        ' case sensitivity; under the default Binary setting a key must match letter for letter.
        ' Cases are tested from the top and the first match wins, so if a key were ever listed
        ' twice only the upper entry would run.
        Select Case MsgId

            ' Each entry pairs one key string with one parameterless call, joined by the colon
            ' statement separator. To add a message, a new key needs its own Case line here as
            ' well as its member. A key without a line raises no error but falls through to Case
            ' Else and shows the fallback text.
            Case "PauseNow" : PauseNow()
            Case "EscEnviado" : EscEnviado()
            Case "EscEnviadoMag" : EscEnviadoMag()
            Case "NoExisteMag" : NoExisteMag()
            Case "SoloParaExcel" : SoloParaExcel()
            Case "AunNoListoEFile941PR" : AunNoListoEFile941PR()
            Case "AunNoListoEFile940PR" : AunNoListoEFile940PR()
            Case "AunNoListoEFile943PR" : AunNoListoEFile943PR()
            Case "NoDisponibleVersionContador" : NoDisponibleVersionContador()
            Case "VerifyEmail" : VerifyEmail()
            Case "ErrorTempBck" : ErrorTempBck()
            Case "NoInternet" : NoInternet()
            Case "ResetPorcientosOK" : ResetPorcientosOK()
            Case "EnviarNumAyudaRemota" : EnviarNumAyudaRemota()
            Case "OpcionNoAutorizada" : OpcionNoAutorizada()
            Case "NoexistenMasAbrirOConvertir" : NoexistenMasAbrirOConvertir()
            Case "RequierePDFToPrint" : RequierePDFToPrint()
            Case "RequiereImpFisica" : RequiereImpFisica()


            'case EFile
            Case "EFileProbEnvio" : EFileProbEnvio()
            ' The remark lines between cases are labels only. The Select is one flat list, so
            ' moving a case under a different remark does not change which member runs.
            Case "EFileSeguroTodoBien" : EFileSeguroTodoBien()
            Case "EFileErrorTrans" : EFileErrorTrans()
            Case "EFileErrorConfirmNum" : EFileErrorConfirmNum()
            ' Key prefixes in this group mix EFile and Efile, and each key must be passed exactly
            ' as written here. Under Binary comparison, EFileErrorReem would not reach
            ' EfileErrorReem and would end in Case Else.
            Case "EfileErrorReem" : EfileErrorReem()
            Case "EfileYaSometida" : EfileYaSometida()
            Case "EfileInfPerDisc" : EfileInfPerDisc()
            Case "EfileInfPrepReq" : EfileInfPrepReq()
            Case "EfileReqDatosPrep" : EfileReqDatosPrep()
            Case "EfileMayor2500" : EfileMayor2500()
            Case "EfileNombreDueno" : EfileNombreDueno()
            Case "EfileNombrePerCont" : EfileNombrePerCont()
            Case "EFilePinInc" : EFilePinInc()
            Case "EFileInstr" : EFileInstr()
            Case "NoReadyEFile" : NoReadyEFile()
            Case "PractitionerOrAgent" : PractitionerOrAgent()
            Case "FaltaDirFisicaEfile" : FaltaDirFisicaEfile()
            Case "FaltaDatosPersona" : FaltaDatosPersona()
            Case "EsteAnoSoloTexto" : EsteAnoSoloTexto()
            Case "NoUsarLinea11" : NoUsarLinea11()
            Case "PTINrequiere8car" : PTINrequiere8car()
            Case "EfileReqPractitioner" : EfileReqPractitioner()


                'Planillas
            Case "ReembolsoVer" : ReembolsoVer()
            Case "SessionLimit" : SessionLimit()


                'Planillas limited


            Case "VerLimitadaNoPlanilla" : VerLimitadaNoPlanilla()
            Case "DejeEsoParaAim" : DejeEsoParaAim()
            Case "DejeLaCondensacion" : DejeLaCondensacion()
            Case "DejeEsoParaElContador" : DejeEsoParaElContador()
            Case "EnUnosDiasCancel" : EnUnosDiasCancel()
            Case "SeAcaboEstaCopia" : SeAcaboEstaCopia()
            Case "QuedaPocoTiempo" : QuedaPocoTiempo()
            Case "ProgSeCerrara" : ProgSeCerrara()
            Case "RegOportunidades" : RegOportunidades()
            Case "RegNoLib" : RegNoLib()
            Case "RegIntNC" : RegIntNC()

            Case "YaActivado" : YaActivado()
            Case "LicPWIncorrecto" : LicPWIncorrecto()

            Case "OtrosProb" : OtrosProb()

            Case "FaltaInfo" : FaltaInfo()
            Case "EmailSendErr" : EmailSendErr()
            Case "CSIPag1Email" : CSIPag1Email()
            Case "RegNotByInt" : RegNotByInt()


            'Transmit
            Case "DeactivateError" : DeactivateError()
            Case "ErrImpresora" : ErrImpresora()

            'copias
            Case "CopiaDesactivada" : CopiaDesactivada()
            Case "ProSysdata" : ProSysdata()

            Case "NoReadyEseAno" : NoReadyEseAno()
            Case "AnoPrevioUsar16" : AnoPrevioUsar16()
            Case "VerificarInternet" : VerificarInternet()
            Case "SoloEspONo" : SoloEspONo()
            Case "EfileEscogerAno" : EfileEscogerAno()
            Case "NoHayPagos94x" : NoHayPagos94x()
            Case "ETieBankRoutingWrong" : ETieBankRoutingWrong()
            Case "FaltaInternetVerificarLic" : FaltaInternetVerificarLic()
            Case "LicenciaInactiva" : LicenciaInactiva()
            Case "MostrarNombreInterno" : MostrarNombreInterno()

                'Companias
            Case "SeguroBorrarCompania" : SeguroBorrarCompania()
            Case "CompaniaEliminada" : CompaniaEliminada()
            Case "SeguroReiniciar" : SeguroReiniciar()
            Case "ReinicioFallido" : ReinicioFallido()
            Case "NoEmailReq" : NoEmailReq()
            Case "ContrasenaAbrirComp" : ContrasenaAbrirComp()
            Case "ContrasenaOrigMal" : ContrasenaOrigMal()

                'General
            Case "EseArchivoNoNom" : EseArchivoNoNom()
            ' Here the key and the member's name differ: the key ArchivoAbierto runs
            ' GenArchivoAbierto, so searching for a member named after the key finds nothing.
            Case "ArchivoAbierto" : GenArchivoAbierto()
            Case "CompNoSePudoAbrir" : CompNoSePudoAbrir()

            Case "CompCreadaExito" : CompCreadaExito()
            Case "WrongEmail" : WrongEmail()

            'Empleados
            Case "DuplicateEmpSS" : DuplicateEmpSS()

            'Contratistas
            Case "ContEscCod" : ContEscCod()
            Case "ContBorrarOK" : ContBorrarOK()
            Case "ContBorrarOKInactivo" : ContBorrarOKInactivo()
            Case "ContInactivarOK" : ContInactivarOK()
            Case "ContDebeReactivar" : ContDebeReactivar()
            Case "ContEstaSegDesac" : ContEstaSegDesac()
            Case "ContEstaSegBorrar" : ContEstaSegBorrar()

                'Empleados
            Case "NoHayEmpleadosAun" : NoHayEmpleadosAun()
            Case "NoHayPagosAun" : NoHayPagosAun()
            Case "NuevosDatosSalv" : NuevosDatosSalv()
            Case "NoEsArchivoDeNMW" : NoEsArchivoDeNMW()
            Case "ErrorSystemaEmp" : ErrorSystemaEmp()
                'General sistema
            Case "GenArchivoCorrupto" : GenArchivoCorrupto()
            Case "GenDebeEntrarNombreFolderSust" : GenDebeEntrarNombreFolderSust()
            Case "GenDebeEntrarElNombreFolder" : GenDebeEntrarElNombreFolder()
            Case "GenDebeCrearFolderPrimero" : GenDebeCrearFolderPrimero()
            Case "ZipFaltaArchivoForma" : ZipFaltaArchivoForma()

                'Misc
            Case "DatosEspSSEsp" : DatosEspSSEsp()
            Case "DatosEspSSCorp" : DatosEspSSCorp()
            Case "DatosEspReq" : DatosEspReq()
            Case "ESPNecNombreCorp" : ESPNecNombreCorp()
            Case "GenToolAunNoProg" : GenToolAunNoProg()

                'SQL
            Case "LimPantalla" : LimPantalla()
            Case "EtieDatosEsp" : EtieDatosEsp()
            Case "FaltaArcData" : FaltaArcData()
            Case "MasDeTresCol" : MasDeTresCol()
                'Templates
            Case "ArchivoNoExiste" : ArchivoNoExiste()

            Case "HuboProbBorrar" : HuboProbBorrar()
            Case "SalvadaFormulaVac" : SalvadaFormulaVac()
            Case "BorrarDeMRU" : BorrarDeMRU()
            Case "ArchivoEnUso" : ArchivoEnUso()

            Case "RazonReq" : RazonReq()
            Case "NoPuedeSerMas59" : NoPuedeSerMas59()
            Case "ResetHecho" : ResetHecho()
            Case "FaltaInfEnviarEscenario" : FaltaInfEnviarEscenario()

                'Templates escenarios
            Case "NoHayCantLinea21" : NoHayCantLinea21()
            Case "FaltaFechaCor" : FaltaFechaCor()

                'Borrar persona
            Case "NoExitenDedEsosMeses" : NoExitenDedEsosMeses()


                'inicio
            Case "SalirDelPrograma" : SalirDelPrograma()
            Case "CorrerRecons" : CorrerRecons()


                'Agente
            Case "ExpAgente" : ExpAgente()


                'Setup
            Case "CompaniaNoEstaAhora" : CompaniaNoEstaAhora()


                'No necesarios
            Case "EliminaLosDatosEsp" : EliminaLosDatosEsp()
            Case "CierrePDFAbierto" : CierrePDFAbierto()
            Case "SinCompaniasAsignadas" : SinCompaniasAsignadas()

                'CERROW
            Case "CENombreCompEntrar" : CENombreCompEntrar()
            Case "CamposReqIncom" : CamposReqIncom()
            Case "CEFaltaAlgoDirP" : CEFaltaAlgoDirP()
            Case "CEFaltaAlgoDirF" : CEFaltaAlgoDirF()
            Case "CEFaltaEmail" : CEFaltaEmail()
            Case "CEFaltaPorciento" : CEFaltaPorciento()

                'COMPANIAS
            Case "SeguroCerrarCompania" : SeguroCerrarCompania()
            Case "SalirHayData" : SalirHayData()
            Case "NoMismoDep" : NoMismoDep()
            Case "NoMismoPry" : NoMismoPry()
            Case "NoMismoCat" : NoMismoCat()
            Case "ErrorFileNecesarioFondo" : ErrorFileNecesarioFondo()
            Case "CodigoYaExiste" : CodigoYaExiste()

                'Vacaciones y enfermedad
            Case "SeRequiereInfoVac" : SeRequiereInfoVac()
            Case "EmpEnUso" : EmpEnUso()
            Case "EmpEnUso2" : EmpEnUso2()

                'Vacaciones y enfermedad Empleados
            Case "NoHayEmpleadosCreados" : NoHayEmpleadosCreados()
            Case "NoExistenEmpInactivos" : NoExistenEmpInactivos()
            Case "NoHayNominasCreadas" : NoHayNominasCreadas()
            Case "CrearCompania" : CrearCompania()

            Case "NoEmpleadosEnTrim" : NoEmpleadosEnTrim()
            Case "FaltaHoraVacEnf" : FaltaHoraVacEnf()
            Case "BonoEntrarAno" : BonoEntrarAno()
            Case "FaltaAlgoTablaVac" : FaltaAlgoTablaVac()
            ' This key starts with a lowercase e, unlike its neighbours, and callers must pass it
            ' that way whenever comparison is case sensitive.
            Case "errorCodigoDe" : errorCodigoDe()


                'employees
            Case "NoExisteSegSoc" : NoExisteSegSoc()
            Case "EmpFaltaCodigo" : EmpFaltaCodigo()
            Case "EmpFaltaNombre" : EmpFaltaNombre()
            Case "EmpFaltaDir" : EmpFaltaDir()
            Case "EmpFaltaSS" : EmpFaltaSS()
            Case "EmpFaltaFecIng" : EmpFaltaFecIng()
            Case "EmpFaltaFecNac" : EmpFaltaFecNac()
            Case "EmpFaltaDep" : EmpFaltaDep()
            Case "EmpFaltaTipoHora" : EmpFaltaTipoHora()
            Case "EmpFaltaClaFondo" : EmpFaltaClaFondo()
            Case "EmpFaltaExencion" : EmpFaltaExencion()
            Case "EmpFaltaEstCivil" : EmpFaltaEstCivil()
            Case "ErrorFechaEmp" : ErrorFechaEmp()

            Case "FechaNacMal" : FechaNacMal()
            Case "ExpExpExcelEmp" : ExpExpExcelEmp()
            Case "SegResetCodigos" : SegResetCodigos()
            Case "EmpleadoEnUsoNominas" : EmpleadoEnUsoNominas()
            Case "EmpleadoEnEmpEnUso" : EmpleadoEnEmpEnUso()
            Case "EmpleadoUsadoEnNominas" : EmpleadoUsadoEnNominas()
            Case "ExpPreNotes" : ExpPreNotes()

                'Payments
            Case "NoTieneNom" : NoTieneNom()
            Case "NoHayPagos" : NoHayPagos()
            Case "SalvarColors" : SalvarColors()
            Case "PagoAdicRCtaQBW" : PagoAdicRCtaQBW()

                'Updater
            Case "HacerUpdateNowOrThen" : HacerUpdateNowOrThen()

            Case "GenAutoUpdateBad" : GenAutoUpdateBad()
            Case "GenAutoUpdateBadCon" : GenAutoUpdateBadCon()
            ' GeAutoUpdateCancel and GeAutoUpdateMasRec start with Ge rather than the Gen of the
            ' keys around them. Each key and its member share that spelling, and the caller has to
            ' use it too.
            Case "GeAutoUpdateCancel" : GeAutoUpdateCancel()
            Case "GeAutoUpdateMasRec" : GeAutoUpdateMasRec()
            Case "GenAutoErrDownLoad" : GenAutoErrDownLoad()

            Case "TraerDefault" : TraerDefault()
            Case "ConfCKDone" : ConfCKDone()
            Case "NothingOnTemp" : NothingOnTemp()
            Case "ConfComproDone" : ConfComproDone()
            Case "NoDefaultExist" : NoDefaultExist()
            Case "NoAimCkDefault" : NoAimCkDefault()

            Case "FaltaArchivoPDF" : FaltaArchivoPDF()
            Case "Dir2NoNeeded" : Dir2NoNeeded()
            Case "CkConfNotDone" : CkConfNotDone()
            Case "SalvarChequeSiNo" : SalvarChequeSiNo()
            Case "SeguroLimpiarPan" : SeguroLimpiarPan()
            Case "FaltaNoCk" : FaltaNoCk()
            Case "Falta1erCod" : Falta1erCod()
            Case "DebeEscogerEEmail" : DebeEscogerEEmail()
            Case "EmpNoTieneEmail" : EmpNoTieneEmail()
            Case "FolderSustituir" : FolderSustituir()
            Case "SusComproEstan" : SusComproEstan()
            Case "FaltaConfComp" : FaltaConfComp()
            Case "FaltaConfCk" : FaltaConfCk()

            Case "NoExisteDataGrid" : NoExisteDataGrid()
            Case "PrinterError" : PrinterError()
            Case "ExitenDatosBorrar" : ExitenDatosBorrar()
            Case "YaExisteEsaEntidad" : YaExisteEsaEntidad()
            Case "ErrNomSoloDec" : ErrNomSoloDec()
            Case "BorrarTrans" : BorrarTrans()
            Case "SegSocialManual" : SegSocialManual()
            Case "MealTime" : MealTime()
            Case "SeguroRepetir" : SeguroRepetir()
            Case "TranEnUso" : TranEnUso()
            Case "SeguroDeBorrar" : SeguroDeBorrar()
            Case "NoFechaNac" : NoFechaNac()
            Case "PagarXSueldo" : PagarXSueldo()
            Case "ReconstruirNomBorrar" : ReconstruirNomBorrar()
            Case "SeguroDeCambiarLaFecha" : SeguroDeCambiarLaFecha()
            Case "HacerEntradaMax" : HacerEntradaMax()

                'Tablas porciento
            Case "TablaPorcLineaVacia" : TablaPorcLineaVacia()
            Case "MaximoDebeSerMayor" : MaximoDebeSerMayor()
            Case "SeguroResetTodoTablaPorc" : SeguroResetTodoTablaPorc()
            Case "ErrorIndefinidoTablaPorc" : ErrorIndefinidoTablaPorc()
            Case "DescuentPrestamo" : DescuentPrestamo()
            Case "CambiosTablaPorcCompletado" : CambiosTablaPorcCompletado()
            Case "ErrorBorrarTrans" : ErrorBorrarTrans()
            Case "BalancePrestamo" : BalancePrestamo()
                'agricola
            Case "ActRecordEmpAgricola" : ActRecordEmpAgricola()
            ' NoPrest1 and NoPrest2 are separate keys with separate members. Matching is
            ' whole-string equality, not prefix matching, so NoPrest alone matches neither and
            ' falls to Case Else.
            Case "NoPrest1" : NoPrest1()
            Case "NoPrest2" : NoPrest2()
            Case "ExpEmpExentos" : ExpEmpExentos()

                'W2
            Case "BorrarW2Cor" : BorrarW2Cor()
            Case "BorrarW2CorActual" : BorrarW2CorActual()
            Case "ContinuarLocal" : ContinuarLocal()
            Case "NoExistenW2" : NoExistenW2()
            Case "W2ContinuarMag" : W2ContinuarMag()
            Case "W2ImpListadoSiNo" : W2ImpListadoSiNo()
            Case "W2MagCancelado" : W2MagCancelado()
            Case "W2FileExiste" : W2FileExiste()
            Case "W2WFID" : W2WFID()
            Case "W2AccessCode" : W2AccessCode()
            Case "W2ErrorEmp" : W2ErrorEmp()
            Case "W2FaltaInfoEnInfo" : W2FaltaInfoEnInfo()
            Case "EntrarNumInicialW2c" : EntrarNumInicialW2c()
            Case "W2NoImprimirComplete" : W2NoImprimirComplete()
            Case "SeguroReinicial" : SeguroReinicial()
            Case "CorrerConNm2017" : CorrerConNm2017()
            Case "FaltaNumeroSerie" : FaltaNumeroSerie()
            Case "FaltaNumeroConfRadElec" : FaltaNumeroConfRadElec()
            Case "NadieEnPrintListW2" : NadieEnPrintListW2()
            Case "W2ArcSalvadoA" : W2ArcSalvadoA()
            Case "W2ZipIncompleto" : W2ZipIncompleto()
            ' W2NotReady18 is a distinct key from W2NotReady on the next line. Because matching is
            ' by equality, the longer key never falls into the shorter key's case.
            Case "W2NotReady18" : W2NotReady18()
            ' Two keys share one member: W2NotReady and W2cNotReady both call W2cNotReady. Both
            ' keys therefore give the same result, and any change to that member affects both.
            Case "W2NotReady" : W2cNotReady()
            Case "W2cNotReady" : W2cNotReady()

            Case "EscTipoNeg" : EscTipoNeg()
            Case "SeguroBorrarNumSerie" : SeguroBorrarNumSerie()
            Case "NoExistenTemplate" : NoExistenTemplate()
            Case "NumControlElUsuario" : NumControlElUsuario()
            Case "SugerimosRevisarPlanillas" : SugerimosRevisarPlanillas()

            Case "ErrorArchivoExisteMDB" : ErrorArchivoExisteMDB()
            Case "NoPuedoAbrirSQLite" : NoPuedoAbrirSQLite()
            Case "NoPuedoAbrirDataMDB" : NoPuedoAbrirDataMDB()

                'trasladar
            Case "YaExisteCompania" : YaExisteCompania()
            Case "ErrorArchivoExiste" : ErrorArchivoExiste()

                'W2Converting
            Case "ConvertTooCorrupted" : ConvertTooCorrupted()
            Case "ConvertErrorNoFile" : ConvertErrorNoFile()
            Case "ConvertErrorFileToSave" : ConvertErrorFileToSave()
            Case "ConvertNoDAOEngine" : ConvertNoDAOEngine()
            Case "ConvertArcExiste" : ConvertArcExiste()
            Case "ConvertToFileExist" : ConvertToFileExist()

            'salvar
            Case "FileInUse" : FileInUse()
            Case "FileNewNameConv" : FileNewNameConv()
            Case "FaltaDirOEmail" : FaltaDirOEmail()

            'w2 excel
            Case "ExcelNoExiste" : ExcelNoExiste()
            Case "NoExcelThisYear" : NoExcelThisYear()
            Case "W2FileAbiertoEnExcel" : W2FileAbiertoEnExcel()
            Case "W2ExcelFileExiste" : W2ExcelFileExiste()
            Case "FinExpExcel" : FinExpExcel()
            ' Some keys here are English words and some Spanish; matching ignores language and
            ' looks only at the exact characters.
            Case "FinExpRegular" : FinExpRegular()
            'w2 template
            Case "FaltaNumPatSch" : FaltaNumPatSch()
                'Combinacion
            Case "FinExpCancelar" : FinExpCancelar()
            Case "EscojaDep" : EscojaDep()
            Case "EscojaPro" : EscojaPro()
            Case "EscojaCat" : EscojaCat()
            Case "EscojaEnt" : EscojaEnt()
            Case "EscojaMeses" : EscojaMeses()
            Case "NoExisteData" : NoExisteData()
            ' NoExisteData, NoExisteDataG and, further up, NoExisteDataGrid are three different
            ' keys, and each reaches its own member only when passed in full.
            Case "NoExisteDataG" : NoExisteDataG()
            Case "NumConfCam" : NumConfCam()

                'terminar planilla
            Case "ComienzoMenor" : ComienzoMenor()
            Case "ComienzoMenorAno" : ComienzoMenorAno()
            Case "PlanSSInfoFirma" : PlanSSInfoFirma()
            Case "FaltaClasificacion" : FaltaClasificacion()
            Case "DebePresionarLlenar" : DebePresionarLlenar()
            Case "ErrProbTablaSS" : ErrProbTablaSS()
            Case "F940FechaFalta" : F940FechaFalta()
            Case "FaltaInfoUnaLineaFondo" : FaltaInfoUnaLineaFondo()

                '1099pr
            Case "FaltaNumPoliza" : FaltaNumPoliza()
            Case "FaltaTipoPat" : FaltaTipoPat()
            Case "ContinuarSinNumeroControl" : ContinuarSinNumeroControl()
            Case "ContinuarSinCantPago" : ContinuarSinCantPago()
            Case "ContinuarSinCantRemitir" : ContinuarSinCantRemitir()

                'fondo
            Case "FondoFaltaDir" : FondoFaltaDir()
            Case "SeguroCopiarPla" : SeguroCopiarPla()
            Case "ExpInfoAdicFondo" : ExpInfoAdicFondo()
            Case "EscojaTrimPrimero" : EscojaTrimPrimero()
            Case "NoExistNumPTin" : NoExistNumPTin()


                'agricola
            Case "ReqInfoAgenteODueno" : ReqInfoAgenteODueno()

                'comp 940 pr
            Case "EscojaAno940PR" : EscojaAno940PR()
            Case "EntreCant940PR" : EntreCant940PR()

            Case "NoPuedePagarConPlanilla" : NoPuedePagarConPlanilla()
            Case "NoExistenSalAgri" : NoExistenSalAgri()
            Case "NoExistenSalEseAno" : NoExistenSalEseAno()
            Case "EscojaAplORem" : EscojaAplORem()
            Case "NoListaParaEsteAnoX" : NoListaParaEsteAnoX()

            Case "DemoNoInactivar" : DemoNoInactivar()

            Case "SegEliminarCsna" : SegEliminarCsna()
                'QuickBooks
            Case "QBWNoHayCuentaBanco" : QBWNoHayCuentaBanco()
            Case "QBWAbrirsePrimero" : QBWAbrirsePrimero()
            Case "ExpNoLaMismaComp" : ExpNoLaMismaComp()
            Case "ExpNoNingunaAntes" : ExpNoNingunaAntes()
            Case "FechaYaTrasladada" : FechaYaTrasladada()
            Case "QBWSelectUnaNominaPrimero" : QBWSelectUnaNominaPrimero()
            Case "QBWFechaCierre" : QBWFechaCierre()
            Case "QBWExpClosingDate" : QBWExpClosingDate()
            Case "QBWExpClosingDateJrnl" : QBWExpClosingDateJrnl()
            Case "ExportFinishDeExpAJuste" : ExportFinishDeExpAJuste()
            Case "QBclosingDate" : QBclosingDate()


                'W2
            Case "EstaSegCancelarRec" : EstaSegCancelarRec()
            Case "ReconstruirFaltanTotales" : ReconstruirFaltanTotales()
            Case "ReconstruccionTerminada" : ReconstruccionTerminada()
            Case "CondensacionTerminada" : CondensacionTerminada()
            Case "RecalculoTotalesTerminado" : RecalculoTotalesTerminado()
            Case "ErrorLecturaPorc" : ErrorLecturaPorc()
            Case "ReconsNoTerminada" : ReconsNoTerminada()
            Case "CondensacionNoterminada" : CondensacionNoterminada()
            Case "ListoParaCondensar" : ListoParaCondensar()
            Case "NoHayNominasParaRec" : NoHayNominasParaRec()
            Case "VerificacionTerminada" : VerificacionTerminada()
            Case "TieneEscTrim" : TieneEscTrim()
            ' hizocambiosPagos is another key with a lowercase start and mixed casing inside, and
            ' it must be matched exactly as written.
            Case "hizocambiosPagos" : hizocambiosPagos()
            Case "TieneEscForma" : TieneEscForma()
            Case "FaltaInfoUnaLinea" : FaltaInfoUnaLinea()
            Case "MalElMes" : MalElMes()
            Case "PagosNoSalvados" : PagosNoSalvados()
            Case "PagosSalvados" : PagosSalvados()
            Case "MoveOrDelete" : MoveOrDelete()
            Case "SeguroBorrarPagos" : SeguroBorrarPagos()
            Case "NoExisteNombreBankList" : NoExisteNombreBankList()
            Case "HuboCambiosPorc" : HuboCambiosPorc()
            Case "SeguroBorrarFila" : SeguroBorrarFila()
            Case "ProximaPagina" : ProximaPagina()
            Case "EscojaMesComienzoFinal" : EscojaMesComienzoFinal()
            ' With several hundred string cases, the Select compares the key against each entry in
            ' order until one matches. Keys near the end therefore cost more comparisons, though
            ' it is still a single pass per load.
            Case "TempHold" : TempHold()

                'nomina banco
            Case "PagoDirExiste" : PagoDirExiste()
            Case "ErrorPagDirEmp" : ErrorPagDirEmp()

                'preNotes
            Case "YaTodosTienePreNotes" : YaTodosTienePreNotes()
            Case "HuboProblemasPreNotes" : HuboProblemasPreNotes()
            Case "PagoHorasEsp" : PagoHorasEsp()

                'Tempo
            Case "SeguroRestaurarTemp" : SeguroRestaurarTemp()
            Case "RestauracionCompletada" : RestauracionCompletada()
            Case "EstaDesactivadoSalvarTemp" : EstaDesactivadoSalvarTemp()

                'variacionErgonomico
            Case "MensajeVacEnf" : MensajeVacEnf()

            ' Case Else catches any key with no line above, including spelling or casing
            ' differences. It is the only branch in this method that sets msg directly, and it
            ' appends the key so the missing one is visible: a MsgId of Foo gives text ending in
            ' Foo. It changes no buttons, so the dialog keeps the single OK button from the reset.
            Case Else : msg = "No aparece este mensaje: " & MsgId

        End Select

1:

        ' Label 1 is where the IsModified path rejoins. answer is parked in the form's Tag and
        ' read back two lines later; nothing in between touches Tag, so answer ends up with the
        ' same value, now passed through CInt.
        Me.Tag = answer
        ' Lb1 gets msg for both paths at once. Apart from Case Else, this method never assigns
        ' msg, so the label shows whatever value the chosen member or MsgDefault left, or an
        ' earlier value if neither changed it.
        Lb1.Text = msg
        ' CInt converts the Tag value back to Integer. If answer already holds an Integer the
        ' value is unchanged, so 2 stays 2. A fractional number would be rounded half to even, so
        ' 2.5 would become 2. Text that is not a number would throw InvalidCastException and end
        ' Load at this line.
        answer = CInt(Me.Tag)

    End Sub

End Class
