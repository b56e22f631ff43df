Option Strict Off
Option Explicit On

Partial Public Class ErrMsgDialog
    Inherits System.Windows.Forms.Form

#Region "Funciones Menores Errores Classes"

    ''' <summary>
    ''' Builds the missing-file notice. The first line assigns msg with =, which discards any
    ''' earlier text. Later lines append with +=. Every routine in this region builds its message
    ''' the same way, so only the last routine called decides what msg holds.
    ''' </summary>
    Private Sub ZipFaltaArchivoForma()
        msg = "Falta un Archivo en el sistema para poder" & vbCrLf
        msg += "imprimir la planilla deseada, reinstale el" & vbCrLf
        msg += "o solicite a Zentra el siguiente Archivo:" & vbCrLf & vbCrLf
        ' ContextText comes after a blank line and twenty spaces, so the name shows indented on
        ' its own line. It must be set before this routine runs. If it is empty or Nothing, the &
        ' operator leaves just the twenty spaces.
        msg += Space(20) & ContextText
    End Sub

    '--------------------------------------------------------------
    Private Sub DatosEspSSEsp()
        ' Social security rule for one form variant. It differs from DatosEspSSCorp only in
        ' leaving out the two-leading-zeros condition.
        msg = "El número de seguro social no puede ser consecutivo" & vbCrLf
        msg += "ni repetitivo, intente nuevamente"
    End Sub

    '--------------------------------------------------------------
    Private Sub DatosEspSSCorp()
        ' Corporate variant of the social security message; it adds the rule against two zeros at
        ' the start.
        msg = "El número de seguro social no puede ser consecutivo ni" & vbCrLf
        msg += "repetitivo y no puede tener dos ceros al principio"
    End Sub

    '--------------------------------------------------------------
    Private Sub DatosEspReq()
        ' Text-only message. No button, link or checkbox is touched, so the dialog keeps whatever
        ' controls an earlier routine left visible.
        msg = "Algún campo requerido no está lleno" & vbCrLf
        msg += "verifique y corrija antes de salvar"
    End Sub

    '--------------------------------------------------------------
    Private Sub ESPNecNombreCorp()
        ' Pairs a corporate social security number with a required corporation name. Only the text
        ' is set; no validation happens here.
        msg = "Si entra número de seguro social Patronal" & vbCrLf
        msg += "tiene que entrar nombre de corporación"
    End Sub


    '------------------------------------------------------------
    Private Sub QuedaPocoTiempo()
        ' Reads ScratchText as a number and replaces it with 60 minus that number. For example,
        ' "45" becomes "15" and "60" becomes "0". A value above 60 gives a negative count, and a
        ' non-numeric string makes CDbl throw InvalidCastException. Because ScratchText is
        ' overwritten, a second call flips "15" back to "45".
        ScratchText = CStr(60 - CDbl(ScratchText))
        ' The count computed above is placed straight into the sentence. No rounding or sign check
        ' is applied.
        msg = "Esta copia va a caducar en " & ScratchText & " días; le invitamos a ordenar una versión completa." & vbCrLf & vbCrLf
        msg += "Con dicha copia no recibirá este tipo de mensajes, ni detención en la preparación" & vbCrLf
        msg += "de sus nóminas"
        ' The only routine that sets this checkbox caption. It shows the checkbox and LinkLabel2
        ' but assigns no button captions, so neither answer button is made visible here.
        SkipTodayCheckBox.Text = "No Mostrar más por hoy"
        SkipTodayCheckBox.Visible = True
        LinkLabel2.Visible = True
    End Sub

    '------------------------------------------------------------------
    Private Sub SeAcaboEstaCopia()
        ' Expired-copy notice. Unlike QuedaPocoTiempo, it offers the link and two buttons but no
        ' skip checkbox.
        msg = "Ya esta copia caducó; le invitamos a ordenar una versión completa de este programa." & vbCrLf
        msg += "Puede ordenar una licencia en la página de productos, presione el enlace abajo." & vbCrLf & vbCrLf
        msg += "Si desea activar la copia, presione Activar abajo."
        LinkLabel2.Visible = True
        ' Salir goes on the first button and ACTIVAR on the second. EnUnosDiasCancel uses the same
        ' layout, so both messages give the same button positions.
        FirstButton.Text = "Salir"
        SecondButton.Text = "ACTIVAR"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    '--------------------------------------------------------------------------
    Private Sub EnUnosDiasCancel()
        ' Pre-expiry warning that combines every licence prompt control: the link, the skip
        ' checkbox and the Salir/ACTIVAR pair.
        msg = "Esta copia ha sido utilizada un tiempo razonable sin obtener una licencia debidamente autorizada;" & vbCrLf
        msg += "por lo cual en unos días esta copia dejará de funcionar o funcionará de manera bien limitada." & vbCrLf & vbCrLf
        msg += "Sugerimos ordenar una licencia en nuestra página de productos, presione" & vbCrLf
        msg += "el enlace abajo; o presione ACTIVAR si ya tiene una licencia legal."
        LinkLabel2.Visible = True
        ' The checkbox is shown without a caption being set here. Its text is whatever an earlier
        ' assignment left, such as the one in QuedaPocoTiempo.
        SkipTodayCheckBox.Visible = True
        FirstButton.Text = "Salir"
        SecondButton.Text = "ACTIVAR"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '-----------------------------------------------------------------
    Private Sub ProgSeCerrara()
        ' The text tells the user to press OK, but this routine assigns no captions and shows no
        ' buttons.
        msg = "Al presionar OK abajo, el programa se cerrará; debe" & vbCrLf
        msg += "abrirlo nuevamente para reset si ya fue activado."
    End Sub

    '--------------------------------------------------------------
    Private Sub VerLimitadaNoPlanilla()
        ' Single-line message for options blocked in the limited version. No controls change.
        msg = "Esta es una versión limitada, no tiene acceso a esa forma u opción"
    End Sub

    '--------------------------------------------------------------
    Private Sub DejeEsoParaAim()
        ' Each fragment ends with vbCrLf, so the line breaks are fixed rather than left to the
        ' dialog's wrapping. The blank line before the last fragment sets off the contact line.
        msg = "En esta versión 'Oficina' no puede configurar los cheques" & vbCrLf
        msg += "ni los comprobantes; tiene que ustilizar el Default que" & vbCrLf
        msg += "Zentra incluye con el programa. Si desea configurar un cheque" & vbCrLf
        msg += "o comprobante de diferente forma, comuniquese por EMAIL con" & vbCrLf
        msg += "Zentra para que lo haga por usted, los precios son irrisorios" & vbCrLf & vbCrLf
        msg += "Nuestro Email es soporte@zentra.example"
    End Sub

    '--------------------------------------------------------------
    Private Sub DejeLaCondensacion()
        ' Two-line restriction notice. No buttons are configured, so the user gets no choice here.
        msg = "La condensación de Data solo se puede llevar a cabo" & vbCrLf
        msg += "con otra versión que no sea la de 'Oficina'"
    End Sub

    '-----------------------------------------------------------
    Private Sub DejeEsoParaElContador()
        ' Long fixed lines joined with vbCrLf. Widening the text changes how the dialog lays out
        ' these three lines.
        msg = "En esta versión de 'Oficina' la parte de las planillas no es accesible; tampoco algunos otros procesos" & vbCrLf
        msg += "que en realidad no afectan el llevar sus nóminas periódicamente.  Sugerimos dejar esa función a su" & vbCrLf
        msg += "contador u oficina de CPA, en ralidad es un proceso algo complicado y tedioso"
    End Sub

    '------------------------------------------------------------
    Private Sub RegOportunidades()
        ' Demo-mode reminder built from seven fragments. The blank line after the second fragment
        ' separates the instruction from the note that follows.
        msg = "Si desea registrar posteriormente puede" & vbCrLf
        msg += "presionar el botón arriba en el Toolbar" & vbCrLf & vbCrLf
        msg += "Nota:" & vbCrLf
        msg += "Recuerde que mientras no se registre este programa" & vbCrLf
        msg += "está en modo de Demo y los resultados estarán" & vbCrLf
        msg += "distorsionados pues la idea es que usted evaule" & vbCrLf
        msg += "mayormente el funcionamiento del programa."
    End Sub

    '--------------------------------------------------------------
    Private Sub RegNoLib()
        ' Security problem notice telling the user to reinstall. Text only.
        msg = "Hay un problema con la seguridad de este" & vbCrLf
        msg += "programa, por favor, desinstale y reinstale" & vbCrLf
        msg += "para corregir el mismo"
    End Sub

    '-------------------------------------------------------------
    Private Sub RegIntNC()
        ' Shown when online registration fails, suggesting other registration channels. Text only.
        msg = "Hay algún tipo de problema para registrar" & vbCrLf
        msg += "por Internet, sugerimos registrar por" & vbCrLf
        msg += "Email o por Fax"
    End Sub

    '---------------------------------------------------------------
    Private Sub GenToolAunNoProg()
        ' Informs that the chosen option is not implemented yet. No controls change.
        msg = "Siendo ésta una versión totalmente re-hecha, la opción" & vbCrLf
        msg += "escogida aún no está lista, pero estamos trabajando en" & vbCrLf
        msg += "ella, se incluirá la misma en algún futuro update"
    End Sub

    '------------------------------------------------------------
    Private Sub LimPantalla()
        ' Confirmation with "No" on FirstButton and "Sí" on SecondButton. Here the affirmative
        ' answer is the second button, the reverse of EmpEnUso2 and BorrarDeMRU.
        msg = "¿Está seguro de Limpiar esta pantalla"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '--------------------------------------------------
    Private Sub EtieDatosEsp()
        ' Incomplete specialist data notice. Text only, with no buttons shown.
        msg = "Los datos del Especialista no están completos" & vbCrLf
        msg += "por favor revíselos y corríjalos, gracias"
    End Sub

    '--------------------------------------------------
    Private Sub FaltaArcData()
        ' Missing database file notice. The required file name is written literally in the text
        ' rather than taken from a variable.
        msg = "-Falta el archivo de la Base de Datos original-" & vbCrLf & vbCrLf
        msg += "Reinstale el programa o solicite el archivo" & vbCrLf
        msg += "ZentraNMPR-DB-SL-ORG.nmd a Zentra Corporation por " & vbCrLf
        msg += "medio del email soporte@zentra.example"
    End Sub

    '-------------------------------------------------------------
    Private Sub ErrorFileNecesarioFondo()
        ' Missing classification file notice. Unlike ZipFaltaArchivoForma, it embeds no file name.
        msg = "Falta el Archivo de clasificaciones del Fondo" & vbCrLf
        msg += "del Seguro del Estado, debe solicitar ese" & vbCrLf
        msg += "archivo a Zentra o re-instalar el programa"
    End Sub

    '-------------------------------------------------------
    Private Sub CodigoYaExiste()
        ' Duplicate employee identification code. Text only; the duplicate check itself is not
        ' done here.
        msg = "Ese código de identificación ya existe en los" & vbCrLf
        msg += "records de empleados, intente con otro"
    End Sub

    '------------------------------------------------------
    Private Sub SeRequiereInfoVac()
        ' Tells the user which lines must hold data before leaving, or to load the default. Text
        ' only.
        msg = "Se requiere la línea 1, 2 y 6 con data para poder" & vbCrLf
        msg += "salir de esta pantalla o presione traer Default"
    End Sub

    '-----------------------------------------------------------
    Private Sub EmpEnUso()
        ' Record-lock message. It shows FirstButton as "Salir" and ReleaseButton, and leaves
        ' SecondButton untouched.
        msg = "¡Aparentemente el empleado está siendo editado por otro usuario, intente nuevamente o trate más tarde!" & vbCrLf & vbCrLf
        msg += "NOTA: Si está completamente seguro que el récord no está siendo editado por nadie y que no hay" & vbCrLf
        msg += "nadie procesando una nómina para este récord, usted puede presionar el botón de ‘release’ abajo" & vbCrLf
        msg += "y puede continuar trabajando con el récord.  Haga esto a su propio riesgo, puede haber corrupción" & vbCrLf
        msg += "de la data si el récord está siendo utilizado."
        ' Release is a separate control from SecondButton, so a handler for this choice is tied to
        ' ReleaseButton, not to the usual second answer.
        FirstButton.Text = "Salir"
        ReleaseButton.Text = "Release"
        FirstButton.Visible = True
        ReleaseButton.Visible = True
    End Sub

    '-----------------------------------------------------------
    Private Sub EmpEnUso2()
        ' Follow-up confirmation for releasing the lock. Here "Sí" is on FirstButton and "No" on
        ' SecondButton, the opposite order from LimPantalla.
        msg = "¿Está completamente seguro de darle release a este empleado?" & vbCrLf & vbCrLf
        msg += "Si alguien está usando el récord puede corromperse la data, ¡verifique por favor!"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '----------------------------------------------------------------
    Private Sub NoHayEmpleadosCreados()
        ' No employees exist. Text only.
        msg = "No existen empleados en el sistema, debe crear" & vbCrLf
        msg += "empleados antes de utilizar esta opción"
    End Sub

    '---------------------------------------------------
    Private Sub NoExistenEmpInactivos()
        ' No inactive employees exist. Single line, text only.
        msg = "No existen empleados inactivos en el sistema"
    End Sub

    '----------------------------------------------------
    Private Sub NoHayNominasCreadas()
        ' The blank line separates the main statement from the second possible reason given in the
        ' text.
        msg = "No existe ninguna entrada de nóminas en el sistema!" & vbCrLf & vbCrLf
        msg += "También puede ser que el sistema aún no ha terminado" & vbCrLf
        msg += "de leer los archivos iniciales. Trate otra vez."
    End Sub


    '---------------------------------------------------------
    Private Sub CrearCompania()
        ' One-line requirement to create a company before using the option.
        msg = "Debe crear al menos una compañía para usar esta opción"
    End Sub

    '------------------------------------------------------------
    Private Sub NoEmpleadosEnTrim()
        ' No data for the selected period. Text only.
        msg = "No hay data para ese período"
    End Sub

    '-----------------------------------------------------------------
    Private Sub FaltaHoraVacEnf()
        ' Hours and date must be entered together. The message only describes the rule; the check
        ' is not made here.
        msg = "Si entra fecha u horas de vacaciones o enfermedad" & vbCrLf
        msg += "para cálculo específico tiene que completar ambos" & vbCrLf
        msg += "encasillados: Horas y Fecha"
    End Sub

    '-------------------------------------------------
    Private Sub BonoEntrarAno()
        ' Asks for a calculation year of 2000 or later. Nothing in this routine enforces the
        ' bound.
        msg = "Entre el año del cálculo en el encasillado" & vbCrLf
        msg += "abajo, tiene que ser año 2000 o mayor"
    End Sub


    '-------------------------------------------------------------
    Private Sub errorCodigoDe()

        ' ScratchText goes on its own line between fixed text. Unlike in QuedaPocoTiempo, it is
        ' read as a string and left unchanged.
        msg = "Hay un error en el récord del siguiente empleado;" & vbCrLf
        msg += ScratchText & vbCrLf & vbCrLf
        msg += "no se puede seguir la reconstrucción"

    End Sub


    '-------------------------------------------------------------
    Private Sub NoExisteSegSoc()
        ' Social security number not found among employees. Text only.
        msg = "No existe ese número de Seguro Social" & vbCrLf
        msg += "en el listado de empleados"
    End Sub

    '-------------------------------------------------------
    Private Sub FaltaAlgoTablaVac()
        ' Describes the field widths expected in the table: four characters with a decimal point
        ' for accumulated hours, three without points for the other fields.
        msg = "En esta tabla hay errores, el campo de acumular horas" & vbCrLf
        msg += "lleva cuatro caracteres y punto decimal, los demás" & vbCrLf
        msg += "campos requieren tres caracteres (sin puntos)"
    End Sub

    '---------------------------------------------------------
    Private Sub MasDeTresCol()
        ' Limit of three extra columns. The limit is stated here, not enforced.
        msg = "No puede marcar más de tres columnas adicionales"
    End Sub

    '----------------------------------------------------
    Private Sub HuboProbBorrar()
        ' Delete failure notice that points to data reconstruction. The message ends with a line
        ' break.
        msg = "Hubo problemas con borrar esa nómima, por favor" & vbCrLf
        msg += "reconstruya la data en el menu de mantenimiento" & vbCrLf
    End Sub

    '----------------------------------------------------
    Private Sub SalvadaFormulaVac()

        ' Confirms that the vacation and sick-leave formulas were saved as defaults for new
        ' employees.
        msg = "Las fórmulas de Vacaciones y Enfermedad fueron salvadas y se usarán" & vbCrLf
        msg += "como Default para los empleados que ingresen de ahora en adelante." & vbCrLf & vbCrLf
        msg += "¡En el récord del empleado puede hacer cambios a estos Defaults!"

    End Sub

    '--------------------------------------------------------------------
    Private Sub BorrarDeMRU()
        ' The company name comes from ScratchText. The note says only the list entry is removed,
        ' not the file.
        msg = "La compañía a eliminar es: " & ScratchText & vbCrLf & vbCrLf
        msg += "¿Está seguro de eliminarla de la lista?" & vbCrLf & vbCrLf
        msg += "Nota: El archivo no se borrará sólo se remueve de la lista"
        ' "Sí" is on the first button here, matching EmpEnUso2 but not LimPantalla.
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '------------------------------------------------
    Private Sub BorrarW2Cor()
        ' Confirms removing every correction number. "Sí" is on FirstButton.
        msg = "¿Está seguro de borrar todos los números de Corrección?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '---------------------------------------------
    Private Sub RazonReq()
        ' A reason is required for the correction. Text only.
        msg = "Se requeire una razón para la corrección"
    End Sub

    '------------------------------------------------------
    Private Sub NoPuedeSerMas59()
        ' Minutes in a pay entry cannot go above .59. The check itself is not done here.
        msg = "Si paga por Minutos, los minutos no pueden ser más de .59"
    End Sub

    '-----------------------------------------------
    Private Sub ResetHecho()
        ' The reset has already been processed. Single line.
        msg = "El Reset ya fue procesado"
    End Sub

    '------------------------------------------------------
    Private Sub FaltaInfEnviarEscenario()
        ' Missing name, email or explanation. Text only.
        msg = "Falta el nombre suyo, el Email o la" & vbCrLf
        msg += "explicación correspondiente;" & vbCrLf
        msg += "cumplimente por favor"
    End Sub

    '----------------------------------------------------
    Private Sub NoHayCantLinea21()
        ' No amount entered on the referenced line. Text only.
        msg = "No hay cantidad en la línea 21"
    End Sub


    '---------------------------------------------------------
    Private Sub FaltaFechaCor()
        ' Missing date on which the errors were found. Text only.
        msg = "Falta la fecha en que se dio cuenta del o los errores"
    End Sub


    '------------------------------------------------------------
    Private Sub CENombreCompEntrar()
        ' Missing company name. This and the next four routines are short single-field validation
        ' messages.
        msg = "¡Falta el nombre de la compañía!"
    End Sub

    '-----------------------------------------------------------
    Private Sub CEFaltaAlgoDirP()
        ' Incomplete postal address field.
        msg = "¡Un campo de la dirección postal está incompleto!"
    End Sub

    '------------------------------------------------------
    Private Sub CEFaltaAlgoDirF()
        ' Incomplete physical address field.
        msg = "¡Un campo de la dirección física está incompleto!"
    End Sub

    '-----------------------------------------------------
    Private Sub CEFaltaEmail()
        ' The email address looks malformed. No parsing happens in this routine.
        msg = "¡Verifique la dirección de Email, aparenta estar mal construida!"
    End Sub


    '-----------------------------------------------------
    Private Sub CEFaltaPorciento()
        ' Invalid or missing entry among the percentage fields.
        msg = "En los campos inferiores de los porcientos, hay algo erróneo o falta una entrada!"
    End Sub

    '-------------------------------------------------------
    Private Sub SeguroCerrarCompania()
        ' Confirms closing the company. "No" is on FirstButton and "Si" on SecondButton; this
        ' caption has no accent, unlike the "Sí" used elsewhere.
        msg = "¿Está seguro de cerrar esta compañía?" & vbCrLf & vbCrLf
        msg += "Esta función vuelve a la pantalla de Agregar/Editar compañías!" & vbCrLf & vbCrLf
        msg += "¡En esa pantalla puede agregar una nueva compañía o puede abrir compañías previas!"
        FirstButton.Text = "No"
        SecondButton.Text = "Si"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '------------------------------------------------------
    Private Sub CamposReqIncom()
        ' Explains that fields labelled in black are required. Text only.
        msg = "Un campo requerido no ha sido completado; los encasillados " & vbCrLf
        msg += "con identificación en negro son requeridos"
    End Sub

    '-------------------------------------------------------
    Private Sub NoExitenDedEsosMeses()
        ' No deductions exist for the chosen months.
        msg = "No existen deducciones para el mes o meses escogidos"
    End Sub

    '-----------------------------------------------------------------
    Private Sub SalirDelPrograma()
        ' Tells the user to leave and restart after a table change. No buttons are configured.
        msg = "Se restructuró la tabla de la 941PR, debe salir" & vbCrLf
        msg += "del programa y comenzar nuevamente"
    End Sub

    '---------------------------------------------------------------
    Private Sub CorrerRecons()
        ' Asks whether to verify period totals. "Sí" is on FirstButton and "No" on SecondButton.
        msg = "¿Desea verificar los totales para este período?" & vbCrLf & vbCrLf
        msg += "Esta verificacion es importante para que sus planillas" & vbCrLf
        msg += "estén correctas y no tenga problemas luego con descuadres." & vbCrLf & vbCrLf
        msg += "Si son más de 50 empleados esto puede tardar un poco."
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '----------------------------------------------------------------
    Private Sub ExpAgente()
        ' The text states the agent number is eight characters. This routine does not check that
        ' length.
        msg = "Los campos con asterisco rojo son requeridos.  El número de agente es de 8 caracteres," & vbCrLf
        msg += "y no puede ser inventado.  El número es asignado por el IRS y la persona que utilice" & vbCrLf
        msg += "un número no asignado, puede verse expuesto a multas, penalidades, etc." & vbCrLf & vbCrLf
        msg += "El número se puede solicitar en el enlace abajo."
        ' Sets LinkLabel3's visible text to a web address. No link target or LinkArea is assigned
        ' here, so any navigation depends on how the label's click is handled elsewhere.
        LinkLabel3.Text = "https://secure.ssa.gov/acu/LoginWeb/"
        LinkLabel3.Visible = True
    End Sub

    '---------------------------------------------
    Private Sub CompaniaNoEstaAhora()
        ' Mid keeps all but the last four characters of UserCommand, so a 12-character value
        ' yields its first 8. Fewer than four characters make the length negative and Mid throws
        ' ArgumentException. A Nothing value makes .Length throw NullReferenceException.
        msg = "Previamente usted habia trabajado con " & Mid(UserCommand, 1, UserCommand.Length - 4) & vbCrLf & vbCrLf
        msg += "Sin embargo al intentar buscar ese archivo parece como si se hubiese borrado" & vbCrLf
        msg += "o movido de localizacion, o el lugar de localizacion ahora no es accesible." & vbCrLf & vbCrLf
        msg += "El folder en el que estaba el archivo es:" & vbCrLf & vbCrLf
        ' Udir goes in as its own paragraph with blank lines on both sides.
        msg += Udir & vbCrLf & vbCrLf
        msg += "Ahora el sistema va a hacer 'Reset' a la pantalla de crear compania, puede utilizar" & vbCrLf
        msg += "el menu de Archivos para abrir otra compañía o crear una nueva."
    End Sub

    '-----------------------------------------------------
    Private Sub EliminaLosDatosEsp()
        ' Warns that reusable specialist data will be removed. "Continuar" is on the first button
        ' and "Cancelar" on the second.
        msg = "Esta rutina elimina los datos de especialista que son reusables, los tiene" & vbCrLf
        msg += "que entrar nuevamente si va a someter alguna planilla o W2s, etc."
        FirstButton.Text = "Continuar"
        SecondButton.Text = "Cancelar"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    '-----------------------------------------------
    Private Sub CierrePDFAbierto()
        ' Only one PDF may be open at a time, per the message. Text only.
        msg = "Hay un PDF abierto, debe cerrarlo antes de mostrar otro"
    End Sub

    '-----------------------------------------------
    Private Sub SinCompaniasAsignadas()
        ' No companies are assigned to this user. Text only.
        msg = "No tiene compañías disponibles para trabajar. Comuníquese con el Administrador" & vbCrLf
        msg += "para que agregue o le asigne una compañía."
    End Sub

    '----------------------------------------------------
    Private Sub BorrarW2CorActual()
        ' Confirms deleting the current correction, with the same button order as BorrarW2Cor.
        msg = "¿Está seguro de borrar esta Corrección?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '------------------------------------------------------
    Private Sub ArchivoEnUso()
        ' The target file is in use. Text only.
        msg = "El archivo a salvar está en uso, debe cerrarlo o tratar otro trimestre"
    End Sub


    '----------------------------------------------------------
    Private Sub ArchivoNoExiste()
        ' Missing company file. Offers to delete the entry, with "Sí" on FirstButton.
        msg = "La compañía escogida ya no aparece en el lugar" & vbCrLf
        msg += "previo en su disco duro." & vbCrLf & vbCrLf
        msg += "¿Desea borrar esta entrada?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '-------------------------------------------------------------
    Private Sub ConvertTooCorrupted()
        ' The conversion failed on a badly damaged file. The message suggests rebuilding the data
        ' with the old version first.
        msg = "Se intentó convertir el archivo escogido pero" & vbCrLf
        msg += "aparentemente está muy corrupto, sugerimos" & vbCrLf
        msg += "abrirlo con la vieja versión y correr la" & vbCrLf
        msg += "reconstrucción de datos y luego intentar" & vbCrLf
        msg += "la conversión nuevamente"
    End Sub

    '------------------------------------------------------------
    Private Sub ErrorArchivoExisteMDB()
        ' The chosen database name already exists internally. Text only.
        msg = "¡El nombre de la base de datos escogida ya existe en el sistema interno!" & vbCrLf & vbCrLf
        msg += "¡Escoja otro archivo para convertir!"
    End Sub

    '---------------------------------------------------------------
    Private Sub NoPuedoAbrirSQLite()
        ' The old-version database cannot be opened. Text only.
        msg = "¡Hay algún problema con la base de datos de la vieja versión;" & vbCrLf & vbCrLf
        msg += "No puedo abrir esa data, puede estar corrupta!"
    End Sub

    '------------------------------------------------------------------
    Private Sub NoPuedoAbrirDataMDB()
        ' The internal database cannot be opened. Text only.
        msg = "¡No puedo abrir el sistema Interno de la base de datos!" & vbCrLf & vbCrLf
        msg += ">> Envíe un Email a soporte@zentra.example <<"
    End Sub

    '-----------------------------------------------------------------
    Private Sub YaExisteCompania()
        ' The company was already converted. Asks whether to replace it, with "Si" on FirstButton
        ' and "No" on SecondButton.
        msg = "¡Ya esa compañía orignal fue convertida previamente a esta nueva versión!" & vbCrLf & vbCrLf
        msg += "¿Desea Sustituir?"
        FirstButton.Text = "Si"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
        ' This explicit hide ensures the replace prompt never shows the conversion checkbox, even
        ' if an earlier message left it visible.
        ConversionCheckBox.Visible = False
    End Sub

    '------------------------------------------------------------
    Private Sub ErrorArchivoExiste()
        ' The company name already exists in the folder. Text only.
        msg = "Aparentemente el nombre que escogió para la" & vbCrLf
        msg += "compañía ya existe en el folder; debe usar" & vbCrLf
        msg += "otro nombre, o salvarlo a otro folder"
    End Sub

    '----------------------------------------------------------------
    Private Sub ConvertErrorNoFile()
        ' A file needed for conversion is missing. Text only.
        msg = "Aparentemente un Archivo del programa falta" & vbCrLf
        msg += "para la conversión, envíe un email a Zentra ó" & vbCrLf
        msg += "reinstale el programa"
    End Sub

    '----------------------------------------------------------
    Private Sub ConvertErrorFileToSave()
        ' The file name and folder appear literally in the text, so changing them means editing
        ' these strings.
        msg = "Aparentemente el Archivo de conversión de la" & vbCrLf
        msg += "vieja data, no está en el folder del programa" & vbCrLf
        msg += "o el antivirus no deja crear el archivo" & vbCrLf & vbCrLf
        msg += "Verifique que ZentraServORG.sdf está en el folder" & vbCrLf
        msg += "\Zentra\Zentra.nmpr. Si no está comuniquese con Zentra"
    End Sub

    '---------------------------------------------------------
    Private Sub ConvertNoDAOEngine()
        ' A required component is missing on this computer. Text only.
        msg = "Aparentemente el sistema DAO Engine no está instalado" & vbCrLf
        msg += "en esta computadora, sugerimos bajar de la página de" & vbCrLf
        msg += "Microsoft esta aplicación e instalarla"
    End Sub


    '--------------------------------------------------------
    Private Sub ConvertArcExiste()
        ' The new client file already exists. "No" is on FirstButton and "Sí" on SecondButton, so
        ' the affirmative is second, as in LimPantalla.
        msg = "El nuevo archivo para este cliente ya existe" & vbCrLf
        msg += "en el folder donde tiene sus compañías" & vbCrLf
        msg += "¿Desea sustituirlo?"
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    Private Sub SalirHayData()
        ' Unsaved-data exit prompt. As in ExitenDatosBorrar, "No" goes first and "Sí" second.
        msg = "Algun campo se llenó en esta pantalla" & vbCrLf & vbCrLf
        msg += "¿Está seguro de salir sin Salvar?"
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '-------------------------------------------------------
    Private Sub NoMismoDep()
        ' Department names must differ from project and category names. NoMismoPry and NoMismoCat
        ' state the same rule for the other two lists.
        msg = "El Nombre del Departamento no puede" & vbCrLf
        msg += "ser igual los que aparecen en el" & vbCrLf
        msg += "listado de Proyectos o Categorías"
    End Sub

    '------------------------------------------------------
    Private Sub NoMismoPry()
        ' Project name variant of the same uniqueness rule.
        msg = "El Nombre del Proyecto no puede ser" & vbCrLf
        msg += "igual los que aparecen en el listado" & vbCrLf
        msg += "de Departamentos o Categorías"
    End Sub

    '------------------------------------------------------
    Private Sub NoMismoCat()
        ' Category name variant of the same uniqueness rule.
        msg = "El Nombre de la Categoría no puede ser" & vbCrLf
        msg += "igual los que aparecen en el listado" & vbCrLf
        msg += "de Departamentos o Proyectos"
    End Sub

    '-----------------------------------------------------
    Private Sub NoHayPagos()
        ' No payments for the period and contribution type. Text only.
        msg = "No hay Pagos para ese período ni para" & vbCrLf
        msg += "el tipo de contribución escogida"
    End Sub

    '----------------------------------------------
    Private Sub NoTieneNom()
        ' The employee has no payments. Text only.
        msg = "Este Empleado no tiene ningún pago" & vbCrLf
        msg += "existente en el sistema"
    End Sub

    '-----------------------------------------------
    Private Sub SalvarColors()
        ' Asks whether to keep changed title colours. "No" first, "Sí" second.
        msg = "Usted cambió alguno de los colores de los títulos de los pagos" & vbCrLf & vbCrLf
        msg += "¿Desea salvar esta nueva configuración de colores para usarlos" & vbCrLf
        msg += "de aquí en adelante?"
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '-------------------------------------------------
    Private Sub PagoAdicRCtaQBW()
        ' Additional payment without an assigned account. Text only.
        msg = "Usted entró un pago adicional, pero no escogió a la" & vbCrLf
        msg += "cuenta que se va a llevar en Quickbooks. Presione" & vbCrLf
        msg += "el boton de 'cta' al lado del pago para entrar la" & vbCrLf
        msg += "cuenta; si no utiliza esta opción, entre 'ninguna'"
    End Sub

    '-------------------------------------------------
    Private Sub GenAutoErrDownLoad()
        ' Download failure listing two possible causes. Text only.
        msg = "Un error ocurrió mientras se intentaba bajar el update" & vbCrLf
        msg += "Las posibles causas son:" & vbCrLf & vbCrLf
        msg += "1) El Archivo de Update no existe en el Server" & vbCrLf
        msg += "2) Problemas con la conexión al Internet"
    End Sub

    '----------------------------------------------
    Private Sub TraerDefault()
        ' Confirms loading the saved default configuration, with "Si" on FirstButton.
        msg = "¿Está seguro de traer la Configuración Default" & vbCrLf
        msg += " que habia salvado previamente?"
        FirstButton.Text = "Si"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '----------------------------------------------------
    Private Sub ConfCKDone()
        ' Cheque configuration saved. Single line.
        msg = "Su configuracion de cheques fue salvada"
    End Sub

    '----------------------------------------------------
    Private Sub NothingOnTemp()
        ' Nothing on screen to save. Single line.
        msg = "No hay nada en pantalla para salvar"
    End Sub

    '------------------------------------------------------------
    Private Sub ConfComproDone()
        ' Voucher configuration saved. Single line.
        msg = "Su configuracion de comprobantes fue salvada"
    End Sub

    '-----------------------------------------------------------------
    Private Sub NoAimCkDefault()
        ' Original configuration file missing. Text only.
        msg = "Falta el archivo de configuración original de Zentra." & vbCrLf & vbCrLf
        msg += "Reinstale o solicite el archivo a Zentra Corporation " & vbCrLf
        msg += "a soporte@zentra.example"
    End Sub

    '------------------------------------------------------------
    Private Sub FaltaArchivoPDF()
        ' FileToSave is inserted right after a trailing space and before the line break. An empty
        ' value leaves the sentence without a file name.
        msg = "Falta el archivo de configuración original " & FileToSave & vbCrLf
        msg += "para la impresion deseada, reinstale el programa o envíe" & vbCrLf
        msg += "un email a soporte@zentra.example -solcitándolo."
    End Sub

    '--------------------------------------------------------------------
    Private Sub CkConfNotDone()
        ' Cheques must be configured before printing. Text only.
        msg = "Si desea imprimir cheques primero tiene que configurar" & vbCrLf
        msg += "el cheque en la opción del menú en la barra superior"
    End Sub

    '-----------------------------------------------
    Private Sub SalvarChequeSiNo()
        ' Here "Sí" on FirstButton means continuing without saving.
        msg = "Se hicieron cambios en la configuracion del cheque" & vbCrLf
        msg += "o del comprobante, ¿Desea Continuar sin Salvar?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '--------------------------------------------------
    Private Sub SeguroLimpiarPan()
        ' Same button order as SalvarChequeSiNo. "Sí" means clearing the screen.
        msg = "Se hicieron cambios en la configuracion del cheque" & vbCrLf
        msg += "o del comprobante, ¿Realmente desea limpiar pantalla?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '-------------------------------------------------
    Private Sub Dir2NoNeeded()
        ' Explains that only the first address line is needed. The note describes the blank line
        ' that appears when a second address line is empty.
        msg = "Para la dirección en esta parte del cheque no hace falta" & vbCrLf
        msg += "incluir Direccion 2, Ciudad, País o Zona Postal; sólo la línea" & vbCrLf
        msg += "de Direccion 1, las demás caen en su lugar automáticamente." & vbCrLf & vbCrLf
        msg += "Nota: Puede ponerlos si desea, pero si algún Empleado no" & vbCrLf
        msg += "tiene dirección en la línea 2, en la impresion verá la línea" & vbCrLf
        msg += "de Dirección 1, luego una línea en blanco y luego las demás" & vbCrLf
        msg += "líneas y eso no se ve bien en el cheque, pero es su decisión"
    End Sub

    '------------------------------------------------------
    Private Sub FaltaNoCk()
        ' Missing cheque number. Text only.
        msg = "Falta el número de cheque, éntrelo en el encasillado arriba"
    End Sub

    '------------------------------------------------------
    Private Sub Falta1erCod()
        ' No first employee marked in the list. Text only.
        msg = "Falta marcar el 1er Empleado en el listado izquierdo"
    End Sub

    '-----------------------------------------------------------
    Private Sub DebeEscogerEEmail()
        ' No employee selected. Text only.
        msg = "No existe ningún empleado escogido"
    End Sub

    '-----------------------------------------------
    Private Sub EmpNoTieneEmail()
        ' InputBuffer is appended after the colon and space, so the employee identifier ends the
        ' message.
        msg = "El empleado a continuación no tiene Email: " & InputBuffer
    End Sub

    '------------------------------------------------
    Private Sub FolderSustituir()
        ' Folder already exists; asks whether to replace it, with "Sí" on FirstButton.
        msg = "Ya existe el folder con los comprobantes/Cheques" & vbCrLf
        msg += "de esta nómina ¿Desea Sustituir?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    '-------------------------------------------------------------
    Private Sub SusComproEstan()
        ' ScratchText supplies the save location, shown after a blank line.
        msg = "Sus cheques o comprobantes están salvados en" & vbCrLf & vbCrLf
        msg += ScratchText
    End Sub

    '--------------------------------------------------------
    Private Sub FaltaConfComp()
        ' Voucher configuration missing. It mirrors FaltaConfCk, which covers cheques.
        msg = "¡No existe configuración para los comprobantes!" & vbCrLf & vbCrLf
        msg += "Configure en el botón al lado o en el menú de Mantenimiento"
    End Sub

    Private Sub FaltaConfCk()
        ' Cheque configuration missing; same wording pattern as FaltaConfComp.
        msg = "¡No existe configuración para los cheques!" & vbCrLf & vbCrLf
        msg += "Configure en el botón al lado o en el menú de Mantenimiento"
    End Sub

    '---------------------------------------------------
    Private Sub NoExisteDataGrid()
        ' No data to show. Single line.
        msg = "¡No existe data para mostrar!"
    End Sub

    '----------------------------------------------------
    Private Sub NoDefaultExist()
        ' No saved default exists. Text only.
        msg = "No existe configuración salvada previamente. Para" & vbCrLf
        msg += "salvarla la próxima vez presione el botón de " & vbCrLf
        msg += "Salvar Default, al lado de Salvar Configuración"
    End Sub

    '----------------------------------------------------------
    Private Sub HacerUpdateNowOrThen()
        ' Built in one assignment with embedded line breaks, unlike the other routines. The result
        ' is the same kind of full replacement of msg.
        msg = "¡Hay un update pendiente, es súper importante que cierre el programa para que el mismo sea actualizado!" & vbCrLf & vbCrLf & "IMPORTANTE" & vbCrLf & vbCrLf & "¡Mientras no salga del programa, usted no está usando la revisión más reciente!"
    End Sub

    '----------------------------------------------
    Private Sub PrinterError()
        ' Printer problem notice. Text only.
        msg = "Aparentemente hay un problema con su impresora" & vbCrLf
        msg += "sugerimos escoger otra o instalar una nueva"
    End Sub

    '------------------------------------------------------
    Private Sub ExitenDatosBorrar()
        ' Confirms leaving with data present. "No" first, "Sí" second, the same layout as
        ' SalirHayData.
        msg = "Existe data en esta ventana, ¿Desea salir de todos Modos?"
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

#End Region


End Class
