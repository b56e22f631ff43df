Partial Public Class ErrMsgDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores the default text by copying MsgId into Msg, and clears the IsModified flag.
    ''' </summary>
    Private Sub MsgDefault()
        Msg = MsgId
        IsModified = False
    End Sub


    ''' <summary>
    ''' Builds a diagnostic text from the global Err object: the error number, a blank line, then
    ''' the description. It has to run while the error is still current, because Err.Clear or a new
    ''' On Error statement sets Number back to 0 and empties Description.
    ''' </summary>
    Private Sub PauseNow()
        Msg = "Este es el error: " & Err().Number & vbCrLf & vbCrLf
        Msg = Msg & "Descripcion es: " & Err.Description
    End Sub


    ''' <summary>
    ''' Each routine in this dialog replaces Msg completely at its first assignment. If several run
    ''' before the dialog is shown, only the last one decides the text.
    ''' </summary>
    Private Sub EscEnviado()
        Msg = "Mensaje Enviado" & vbCrLf & vbCrLf
        Msg = Msg & "Gracias "
    End Sub
    Private Sub EscEnviadoMag()
        Msg = "Planilla Seg Choferil Enviada" & vbCrLf & vbCrLf
        Msg = Msg & "Gracias "
    End Sub
    ''' <summary>
    ''' Four fixed lines joined by vbCrLf. This routine changes only the text and leaves button and
    ''' link visibility as they were.
    ''' </summary>
    Private Sub NoExisteMag()
        Msg = "Procese el archivo primero, además verifique" & vbCrLf
        Msg = Msg & "que la direccion Email en los datos de" & vbCrLf
        Msg = Msg & "la compañía (menú de archivos); esté " & vbCrLf
        Msg = Msg & "entrada"
    End Sub
    ''' <summary>
    ''' Two-line text built by appending the second sentence after a vbCrLf. No buttons are changed.
    ''' </summary>
    Private Sub SoloParaExcel()
        Msg = "Este botón es sólo para el formato Excel, para el archivo" & vbCrLf
        Msg = Msg & "creado con la otra opción use el programa del Departamento"

    End Sub


    ''' <summary>
    ''' This routine and the next two differ only in the form number inside the sentence. Each
    ''' produces two lines.
    ''' </summary>
    Private Sub AunNoListoEFile941PR()
        Msg = "Estamos trabajando en esta forma 941PR para envío" & vbCrLf
        Msg = Msg & "electrónico; debe estar ready muy pronto"
    End Sub

    Private Sub AunNoListoEFile940PR()
        Msg = "Estamos trabajando en esta forma 940PR para envío" & vbCrLf
        Msg = Msg & "electrónico; debe estar ready muy pronto"
    End Sub

    Private Sub AunNoListoEFile943PR()
        Msg = "Estamos trabajando en esta forma 943PR para envío" & vbCrLf
        Msg = Msg & "electrónico; debe estar ready muy pronto"
    End Sub


    ''' <summary>
    ''' Single-sentence notices, like this one, set Msg in one assignment with no line breaks.
    ''' </summary>
    Private Sub NoDisponibleVersionContador()
        Msg = "¡Esta función no está disponible en esta versión especial!"

    End Sub

    ''' <summary>
    ''' Asks the user to check an Email address. Nothing is validated here; the caller decides when
    ''' to show it.
    ''' </summary>
    Private Sub VerifyEmail()
        Msg = "Verifique su dirección de Email," & vbCrLf
        Msg = Msg & "aparenta estar incorrecta"
    End Sub

    Private Sub ErrorTempBck()
        Msg = "¡Hubo un error al tratar de salvar el backup, el folder no está accesible!"
    End Sub
    Private Sub NoInternet()
        Msg = "¡Verifique su Internet e intente otra vez ya que aparentemente no hay conexión!"
    End Sub

    Private Sub ResetPorcientosOK()
        Msg = "¡Reset de los porcientos completado satisfactoriamente!"
    End Sub

    ''' <summary>
    ''' Besides the text, this routine sets the link's target text and shows LinkLabel1. The two
    ''' trailing line breaks end the message with a blank line before the link.
    ''' </summary>
    Private Sub RequierePDFToPrint()
        Msg = "Esta versión requiere de un PDF Reader para poder mostrar" & vbCrLf
        Msg = Msg & "un 'Preview'; sugerimos instalar Foxit Reader o Acrobat" & vbCrLf
        Msg = Msg & "Reader, el primero es superior en nuestra opinión; lo" & vbCrLf
        Msg = Msg & "puede bajar de este enlace:" & vbCrLf & vbCrLf
        LinkLabel1.Text = "http://www.descargas.example/DownloadDirEsp/FoxitReader83_enu_Setup_Prom.exe"
        LinkLabel1.Visible = True
    End Sub

    Private Sub RequiereImpFisica()
        Msg = "¡Para mostrar la impresión en el Reader, debe escoger una impresora física!"
    End Sub

    ''' <summary>
    ''' Remote-help instructions in three parts. The blank line after the second line separates the
    ''' window notice from the request to send the number.
    ''' </summary>
    Private Sub EnviarNumAyudaRemota()
        Msg = "¡En su pantalla, quizás detrás de esta pantalla, debe" & vbCrLf
        Msg = Msg & "salir una pantalla de RemotePC!" & vbCrLf & vbCrLf
        Msg = Msg & "Por favor envíe el número que sale a:soporte@soporte.example" & vbCrLf
        Msg = Msg & "y deje esa ventana abierta!"
    End Sub


    Private Sub OpcionNoAutorizada()
        Msg = "¡Esta opción no está autorizada!"
    End Sub

    ''' <summary>
    ''' Uses + instead of &amp;. With String operands on both sides, VB concatenates just as &amp;
    ''' does, and vbNewLine yields the same carriage return plus line feed as vbCrLf.
    ''' </summary>
    Private Sub NoexistenMasAbrirOConvertir()
        Msg = "No existen otras compañías disponibles para este usuario." _
        + vbNewLine + vbNewLine + "Si usted es el Administrador, puede crear una nueva compañía o" _
        + vbNewLine + "convertir alguna de la versión previa desde Agregar/Editar Compañía." _
        + vbNewLine + vbNewLine + "Si no es el Administrador, comuníquese con éste para que le asigne" _
        + vbNewLine + "otra u otras compañías."
    End Sub

    ''' <summary>
    ''' Chooses the text from the numeric value of answer. 172 and 199 share one text, and every
    ''' branch ends with "Proceso no completado" after a blank line. If answer matches none of the
    ''' listed cases, no branch runs and Msg keeps whatever it held before; after MsgDefault that is
    ''' MsgId.
    ''' </summary>
    Private Sub EFileProbEnvio()
        Select Case answer
            Case 132
                Msg = "Hubo Problemas al acceder el Web Service" & vbCrLf & vbCrLf
                Msg = Msg & "Proceso no completado"

            Case 142
                Msg = "Hubo problemas en el Login " & vbCrLf & vbCrLf
                Msg = Msg & "Proceso no completado"

            Case 152
                Msg = "Hubo Problemas en la creación o transmisión del Manifiesto" & vbCrLf & vbCrLf
                Msg = Msg & "Proceso no completado"

            Case 162
                Msg = "Hubo Problemas en la creación o transmisión de la Planilla" & vbCrLf & vbCrLf
                Msg = Msg & "Proceso no completado"

            Case 172, 199
                Msg = "Hubo Problemas en la Sumisión de la Planilla" & vbCrLf & vbCrLf
                Msg = Msg & "Proceso no completado"

        End Select

    End Sub


    ''' <summary>
    ''' Yes/No confirmation before an irreversible submission: FirstButton is "Sí" and SecondButton
    ''' is "No". The caption order is not the same everywhere in this file, because
    ''' MostrarNombreInterno, ContInactivarOK and the ContEstaSeg routines put "No" on FirstButton.
    ''' Code reading the answer must know which routine built the dialog, not rely on button
    ''' position alone.
    ''' </summary>
    Private Sub EFileSeguroTodoBien()
        Msg = "Este proceso no es Reversible" & vbCrLf & vbCrLf & "¿Está seguro de que la planilla está correcta?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    Private Sub EFileErrorTrans()
        ' InStr returns a 1-based position, or 0 when the substring is absent. On a match, an
        ' address label is stored in ScratchText. This routine never reads ScratchText back, so
        ' Msg is built the same way either way.
        If InStr(_errorSource, "USAddress") > 0 Then ScratchText = "Dirección Erronea"
        ' Defaults for when no separator is found: no header line, and the whole error text is
        ' wrapped. ErrorMessageTxt must not be Nothing, because IndexOf and Split are called on it
        ' directly.
        Dim headerPart As String = ""
        Dim remainingText As String = ErrorMessageTxt

        ' IndexOf returns -1 when " - " is absent. Only the first occurrence splits; any later " -
        ' " stays in the body. Example: for "X12 - Bad value" the index is 3, the header is "X12",
        ' and the body starts at 3 + 3 = 6, giving "Bad value".
        Dim separatorIndex As Integer = ErrorMessageTxt.IndexOf(" - ")
        ' Find the index of the separator " - "
        If separatorIndex > 0 Then
            headerPart = ErrorMessageTxt.Substring(0, separatorIndex)
            ' Part before " - "
            remainingText = ErrorMessageTxt.Substring(separatorIndex + 3)
            ' Part after " - "
        End If

        ' Greedy word wrap: words are added to the current line while it stays within 70
        ' characters. Completed lines collect in formattedText, each ended by vbCrLf.
        Dim formattedText As String = ""
        Dim currentLine As String = ""

        ' Splitting on single spaces yields empty entries for runs of spaces. Appending an empty
        ' word and trimming leaves currentLine unchanged, so repeated spaces collapse to one.
        For Each word As String In remainingText.Split(" "c)
            ' The candidate is measured after Trim, so the joining space in front of the first
            ' word doesn't count. A line of exactly 70 characters is kept. A word that would push
            ' it to 71 flushes the line and starts the next one. A single word longer than 70 is
            ' never split and ends up alone on its line.
            If (currentLine & " " & word).Trim().Length > 70 Then
                formattedText &= currentLine.Trim() & vbCrLf
                ' Add line to result
                currentLine = word
                ' Start a new line
            Else
                ' Trim removes the leading space added when currentLine is still empty, so every
                ' line starts directly with a word.
                currentLine = (currentLine & " " & word).Trim()
                ' Add word to the current line
            End If
        Next

        ' The last partial line is added without a trailing vbCrLf, so the message ends on text.
        ' When the body is empty or all spaces, currentLine stays empty and nothing is added.
        If currentLine <> "" Then
            formattedText &= currentLine.Trim()
            ' Add the last line
        End If


        ' Layout: a fixed two-paragraph heading, then the header on its own line only if the
        ' separator split off one, then the wrapped body.
        Msg = "La transmisión ha sido rechazada;" & vbCrLf & vbCrLf
        Msg = Msg & "el error es:" & vbCrLf & vbCrLf
        If headerPart <> "" Then
            Msg = Msg & headerPart & vbCrLf
        End If
        Msg = Msg & formattedText
    End Sub

    ''' <summary>
    ''' Shown when the form reached the server but its response wasn't captured. The text points the
    ''' user to the response dialog, and no buttons change.
    ''' </summary>
    Private Sub EFileErrorConfirmNum()
        Msg = "La planilla subió al servidor del IRS pero por alguna razón" & vbCrLf
        Msg = Msg & "las respuesta no pudo ser capturada. Sugerimos intentar" & vbCrLf
        Msg = Msg & "capturar la respuesta en el diálogo en la parte inferior"
    End Sub

    ''' <summary>
    ''' Same Sí-first, No-second layout as EFileSeguroTodoBien, asking before a second submission of
    ''' the same form.
    ''' </summary>
    Private Sub EfileYaSometida()
        Msg = "¡Esta planilla ya fue sometida al IRS!" & vbCrLf & vbCrLf & "¿Está seguro de intentar nuevamente?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Ends with two line breaks, so the message closes on a blank line.
    ''' </summary>
    Private Sub EfileErrorReem()
        Msg = "Si tiene exceso de pago, escoja, Reembolsar" & vbCrLf & vbCrLf & "o Acreditar en las opciones" & vbCrLf & vbCrLf

    End Sub

    ''' <summary>
    ''' Two requirement notices for the e-file options. Each only states the rule; no field is
    ''' checked here.
    ''' </summary>
    Private Sub EfileInfPerDisc()
        Msg = "Si marca usar persona para discutir la planilla" & vbCrLf & vbCrLf
        Msg = Msg & "debe entrar data arriba en Persona de Contacto"
    End Sub

    Private Sub EfileInfPrepReq()
        Msg = "Si marca usar información de Especialista tiene" & vbCrLf
        Msg = Msg & "que escoger con número de PTIN para EFile"
    End Sub
    Private Sub EfileReqDatosPrep()
        ' Year-dependent text. An AnoInUse of 2024 or later gets the version requiring a 5-digit
        ' Pin and an 8-digit PTIN. Any earlier year, for example 2023, gets the shorter text about
        ' a single 5-digit number reused for every company.
        If AnoInUse >= 2024 Then
            Msg = "¡Para Radicar electrónico se requiere un Pin de (5) dígitos y si usa el PTIN," & vbCrLf
            Msg = Msg & "el mismo tiene que ser de (8) dígitos. El Pin se usa por si desea discutir" & vbCrLf
            Msg = Msg & "la planilla con el IRS (recomendamos usar el mismo para todas); el PTIN es un" & vbCrLf
            Msg = Msg & "número que asigna el IRS a los preparadores."

        Else
            Msg = "¡Para Radicar electrónico se requiere que entre un número de cinco (5) dígitos" & vbCrLf
            Msg = Msg & "que usará siempre para este cliente, ¡Puede usar el mismo PIN para" & vbCrLf
            Msg = Msg & "todas las compañías!"
        End If

    End Sub

    Private Sub EfileMayor2500()
        Msg = "Si la obligación es igual o menor de $2,500 no puede" & vbCrLf
        Msg = Msg & "someter electrónico con la opcion de Bi-Semanal;" & vbCrLf
        Msg = Msg & "la razón es que Bi-Semanal envía el anejo B y el" & vbCrLf
        Msg = Msg & "IRS rechaza ese tipo de combinación"
    End Sub

    Private Sub EfileNombreDueno()
        Msg = "El encasillado del nombre del dueño tiene que estar" & vbCrLf
        Msg = Msg & "completado para poder someter electrónico"
    End Sub

    Private Sub EfileNombrePerCont()
        Msg = "IPara radicar electrónico el díalogo 'En la Firma' tiene que completarse" & vbCrLf & vbCrLf
        Msg = Msg & "en ambas partes; aunque se marque la otra opción estos hacen falta!"
    End Sub
    ''' <summary>
    ''' Numbered instructions separated by blank lines. Continuation lines are indented with three
    ''' spaces to sit under their item, and the spaces inside the literals stay in Msg as written.
    ''' </summary>
    Private Sub EFileInstr()

        Msg = "¡Para Radicar electrónico en esta revisión se requiere:" & vbCrLf & vbCrLf & vbCrLf
        Msg = Msg & "1. Entrar un número de PIN de 5 dígitos en el encasillado de EFile" & vbCrLf & vbCrLf
        Msg = Msg & "2. Si es un agente debe entrar los Datos de Especialista y el número de PTin" & vbCrLf
        Msg = Msg & "   que el IRS le haya enviado, además presionar 'Imprimir con número de PTin'" & vbCrLf & vbCrLf
        Msg = Msg & "3. Si este agente va a radicar para otras entidades, se requiere que cada cliente a representar" & vbCrLf
        Msg = Msg & "   cumplimente una forma 8879EMP, esta forma luego de cumplimentada debe ser retenida por el   " & vbCrLf
        Msg = Msg & "   contador o la compañía que ofrece el servicio para casos que el IRS la solicite                          "

    End Sub

    ''' <summary>
    ''' States the 8-or-5 character rule only. The length check itself is not made here.
    ''' </summary>
    Private Sub EFilePinInc()

        Msg = "El número de PTin tiene que ser de 8 caracteres o" & vbCrLf
        Msg = Msg & "5 caracteres si usa el Practitioner Pin Method"
    End Sub

    Private Sub NoReadyEFile()
        Msg = "Ese año no ha sido programado aún"
    End Sub

    ''' <summary>
    ''' Company-data notices that send the user to the company or signature screens. Each replaces
    ''' Msg and changes no buttons.
    ''' </summary>
    Private Sub FaltaDirFisicaEfile()
        Msg = "Falta la dirección física en los datos de la corporación," & vbCrLf
        Msg = Msg & "acceda Crear/Editar Compañía y corrija"
    End Sub
    Private Sub FaltaDatosPersona()
        Msg = "¡En el diálogo de la Firma falta cumplimentar datos en la opción escogida!" & vbCrLf
        Msg = Msg & "Verifique nombre, posición y número teléfono."
    End Sub


    Private Sub EsteAnoSoloTexto()
        Msg = "Por favor, utilice la opción de exportación a texto; esta" & vbCrLf
        Msg = Msg & "opción produce el archivo para ambos Hacienda y el IRS"
    End Sub
    ''' <summary>
    ''' Ends with a blank line after the second sentence.
    ''' </summary>
    Private Sub PractitionerOrAgent()
        Msg = "El Practitioner Pin Method requiere entrar un número de cinco (5) caracteres" & vbCrLf
        Msg = Msg & "formulado por usted, no tiene que pedirlo al IRS, sólo usar el mismo siempre." & vbCrLf & vbCrLf
    End Sub

    ''' <summary>
    ''' Activation, licence and deactivation texts. None of these routines touch buttons or the
    ''' link, so their visibility stays as it was when the routine ran.
    ''' </summary>
    Private Sub YaActivado()
        Msg = "Lo sentimos mucho, pero este programa" & vbCrLf
        Msg = Msg & "ya fue activado previamente"
    End Sub

    Private Sub LicPWIncorrecto()
        Msg = "Ese no es el número de Licencia o" & vbCrLf
        Msg = Msg & "su contraseña está incorrecta"
    End Sub
    Private Sub OtrosProb()
        Msg = "Hay algún tipo de problema en su activación por" & vbCrLf
        Msg = Msg & "Internet, quizás algún problema de comunicación,"
        Msg = Msg & "intente más tarde"
    End Sub
    Private Sub FaltaInfo()
        Msg = "Falta completar uno de los campos requeridos" & vbCrLf
        Msg = Msg & " marcados con asterisco rojo"
    End Sub
    ''' <summary>
    ''' Line breaks come from vbNewLine between the joined literals, giving three lines.
    ''' </summary>
    Private Sub EmailSendErr()
        Msg = "Existe un problema en la conexión de su máquina o la dirección" _
        & vbNewLine & "de Email escrita está incorrecta, corrija la dirección de email" _
        & vbNewLine & "o utilice la opción de la hoja de fax y envíela al 787-555-0100"
    End Sub
    Private Sub CSIPag1Email()
        Msg = "Corrija la dirección de Email, debe ser una dirección válida" _
        & vbNewLine & "y debe tener '@' y la palabra: .com .net .org, u otra" _
        & vbNewLine & "extensión válida"
    End Sub
    Private Sub RegNotByInt()
        Msg = "Esta copia no fue registrada originalmente por medio del" _
        & vbNewLine & "Internet, intente la desactivación por medio de Fax;" _
        & vbNewLine & "imprima la hoja de Confirmación y envíela al 787-555-0100"
    End Sub

    Private Sub DeactivateError()
        Msg = "Hay algun problema con esta Desactivación por Internet;" _
        & vbNewLine & "verifique que está utilizando la licencia y contraseña" _
        & vbNewLine & "correctas; si continúa el problema sugerimos tratar " _
        & vbNewLine & "la desactivación por medio de Fax"
    End Sub

    ''' <summary>
    ''' Two-line printer notice that suggests the Internet deactivation path as the alternative.
    ''' </summary>
    Private Sub ErrImpresora()
        Msg = "Hay algún problema con su Impresora, verifique la misma y" _
        & vbNewLine & "trate otra vez, o intente la desactivación por Internet"
    End Sub
    Private Sub CopiaDesactivada()
        Msg = "Esta copia fue desactivada, Gracias"

    End Sub

    ''' <summary>
    ''' Year-availability notices, each a single sentence.
    ''' </summary>
    Private Sub NoReadyEseAno()
        Msg = "Ese año aún no está programado, escoja otro año"
    End Sub

    Private Sub AnoPrevioUsar16()
        Msg = "Para ese año por favor utilice la versión previa"
    End Sub
    ''' <summary>
    ''' Long notice for when automatic update checks haven't run. It ends with Revision, which &amp;
    ''' converts to text. It also shows LinkLabel1 without setting its text, so the link shows
    ''' whatever LinkLabel1.Text currently holds, for example the address left by an earlier
    ''' RequierePDFToPrint call on the same instance.
    ''' </summary>
    Private Sub VerificarInternet()
        Msg = "Aparentemente su antivirus o firewalls no deja que el programa cuando" & vbCrLf
        Msg = Msg & "abre, verifique si hay algo nuevo en el internet. Por lo menos han" & vbCrLf
        Msg = Msg & "pasado siete días sin verificación automática"
        Msg = Msg & vbCrLf & vbCrLf
        Msg = Msg & "Si desea verificar manualmente, acceda el enlace abajo, y" & vbCrLf
        Msg = Msg & "verifique si la revision en su copia es menor a la que dice la" & vbCrLf
        Msg = Msg & "la página, si es mas nueva, puede presionar click y bajarla y apicarla" & vbCrLf
        Msg = Msg & "con un doble click sobre el archivo cuando termine de bajar"
        Msg = Msg & vbCrLf & vbCrLf
        Msg = Msg & "La revisión que usted está corriendo ahora es: " & Revision
        LinkLabel1.Visible = True

    End Sub

    ''' <summary>
    ''' Ends with a vbCrLf after the quoted option name, so the text closes on a line break.
    ''' </summary>
    Private Sub SoloEspONo()
        Msg = "Sólo puede someter electrónicamente marcando la opción de ‘Imprimir con" & vbCrLf
        Msg = Msg & "PTin’ o ‘No Imprimir datos de Especialista’; no puede someter con la opción" & vbCrLf
        Msg = Msg & "'Imprimir sin número de PTin'" & vbCrLf
    End Sub

    ''' <summary>
    ''' One-line prompt to choose a year or recalculate; no buttons change.
    ''' </summary>
    Private Sub EfileEscogerAno()
        Msg = "Escoja un año arriba o presione 'Recal'"
    End Sub

    ''' <summary>
    ''' Here FirstButton is "Cancelar" and SecondButton is "Continuar", so choosing to go on means
    ''' the second button.
    ''' </summary>
    Private Sub NoHayPagos94x()
        Msg = "No hay ningún depósito entrado, ¿Seguro de Continuar?"
        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Continuar"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Public, unlike most routines here, so code outside the form can build this text directly.
    ''' </summary>
    Public Sub ETieBankRoutingWrong()
        Msg = "Ese número de Ruta de Banco no existe en el mundo;" & vbCrLf
        Msg = Msg & "verifique los números entrados y trate otra vez."
    End Sub
    ''' <summary>
    ''' Licence-server notices, each a fixed text with no buttons.
    ''' </summary>
    Private Sub FaltaInternetVerificarLic()
        Msg = "Por más de cinco días este programa ha tratado de verificar la" & vbCrLf
        Msg = Msg & "licencia en el servidor.  ¡Debe tener internet para verificarla!"
    End Sub

    Private Sub LicenciaInactiva()
        Msg = "¡Esta Licencia está inactiva en el Servidor!"
    End Sub


    ''' <summary>
    ''' Confirmation before creating a company. It shows valor as the visible name and valor1 as the
    ''' internal name, both read when the routine runs, so they must be set first. "No" is on
    ''' FirstButton and "Si" on SecondButton.
    ''' </summary>
    Private Sub MostrarNombreInterno()
        Msg = "La compañía será creada con la siguiente información:" & vbCrLf & vbCrLf
        Msg = Msg & "Nombre Visible: " & valor & vbCrLf & vbCrLf
        Msg = Msg & "Nombre Interno: " & valor1 & vbCrLf & vbCrLf
        Msg = Msg & "¿Desea continuar?"
        FirstButton.Text = "No"
        SecondButton.Text = "Si"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub


    ''' <summary>
    ''' Delete confirmation with "Sí" first. The second sentence stresses that the whole company is
    ''' removed.
    ''' </summary>
    Private Sub SeguroBorrarCompania()
        Msg = "¿Esta bien seguro de borrar esta compañía?" & vbCrLf & vbCrLf
        Msg = Msg & "¡Esta rutina no tiene marcha atrás, si continúa se va a borrar la compañía en su totalidad!"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub CompaniaEliminada()
        Msg = "¡La compañía seleccionada fue eliminada de la base de datos interno!"
    End Sub
    ''' <summary>
    ''' Reset confirmation with the same Sí/No layout. ReinicioFallido below is its failure text.
    ''' </summary>
    Private Sub SeguroReiniciar()
        Msg = "¿Seguro de Reiniciar la base de datoa?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub ReinicioFallido()
        Msg = "¡Algún problema evita que se reinicie la base de datos, intente luego!"
    End Sub
    ''' <summary>
    ''' The only routine that shows tbEmail, paired with Cancelar/Continuar, so the dialog asks for
    ''' an Email and a decision at once.
    ''' </summary>
    Private Sub NoEmailReq()
        Msg = "¡En el récord de esta compañía no hay un Email y es requerido para" & vbCrLf
        Msg = Msg & "poder hacer esta conversión!" & vbCrLf & vbCrLf
        Msg = Msg & "Por favor entre un Email válido y trate otra vez"
        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Continuar"
        FirstButton.Visible = True
        SecondButton.Visible = True

        tbEmail.Visible = True

    End Sub

    ''' <summary>
    ''' Instructions to re-save the company data screen, with a country-code example, in four lines.
    ''' </summary>
    Private Sub ProSysdata()
        Msg = "Hay algún problema con su data de Nóminas 2017; sugerimos abrir el" & vbCrLf
        Msg = Msg & "archivo de este cliente, abrir 'Editar Datos Compañía', verificar" & vbCrLf
        Msg = Msg & "que el país sean dos letras ej. PR y salvar nuevamente esa pantalla" & vbCrLf
        Msg = Msg & "aunque el país esté correcto"
    End Sub
    ''' <summary>
    ''' Password notices, both plain text with no buttons.
    ''' </summary>
    Private Sub ContrasenaAbrirComp()
        Msg = "Las contraseñas funcionan para cada archivo de data" & vbCrLf
        Msg = Msg & "individual. En otras palabras, tiene que abrir una" & vbCrLf
        Msg = Msg & "compañía para que la contraseña sea requerida o creada"
    End Sub
    Private Sub ContrasenaOrigMal()
        Msg = "La contraseña original no es la" & vbCrLf
        Msg = Msg & "correcta, intente nuevamente"
    End Sub

    ''' <summary>
    ''' File-type and file-in-use notices. Neither changes buttons.
    ''' </summary>
    Private Sub EseArchivoNoNom()
        Msg = "El Archivo que escogió no es de ninguna versión" & vbCrLf
        Msg = Msg & "del programa de Nóminas de Puerto Rico"
    End Sub

    Private Sub GenArchivoAbierto()
        Msg = "El Archivo del cliente previamente utilizado o " & vbCrLf
        Msg = Msg & "el archivo que desea abrir ésta abierto por otro " & vbCrLf
        Msg = Msg & "proceso; tendría que cerrarlo primero"
    End Sub

    ''' <summary>
    ''' Public, like CompCreadaExito, so both company-creation results can be set from outside the
    ''' form.
    ''' </summary>
    Public Sub CompNoSePudoAbrir()
        Msg = "No pudo completarse el proceso de crear la compañía" & vbCrLf
        Msg = Msg & "desea, por favor intente con otro nombre"
    End Sub

    Public Sub CompCreadaExito()
        Msg = "Felicitaciones, la compañía fue creada exitosamente"
    End Sub

    ''' <summary>
    ''' One routine per missing required employee field. Each is a single sentence with no buttons,
    ''' except the hourly-type text, which runs over two lines.
    ''' </summary>
    Private Sub EmpFaltaCodigo()
        Msg = "Falta completar el campo del Código del Empleado"
    End Sub

    Private Sub EmpFaltaNombre()
        Msg = "Falta completar los campos del Nombre y Apellidos del Empleado"
    End Sub

    Private Sub EmpFaltaDir()
        Msg = "Falta completar los campos de la dirección del Empleado"
    End Sub
    Private Sub EmpFaltaSS()
        Msg = "Falta completar el número de seguro social del Empleado"
    End Sub
    Private Sub EmpFaltaFecIng()
        Msg = "Falta completar la fecha de ingreso del Empleado"
    End Sub
    Private Sub EmpFaltaFecNac()
        Msg = "Falta completar la fecha de nacimiento del Empleado"
    End Sub
    Private Sub EmpFaltaDep()
        Msg = "Falta llenar el campo del Departamento asignado al Empleado"
    End Sub
    Private Sub EmpFaltaTipoHora()
        Msg = "Falta completar el tipo por hora (aunque trabaje por sueldos)" & vbCrLf
        Msg = Msg & "es necesario indicar al menos uno"
    End Sub
    Private Sub EmpFaltaClaFondo()
        Msg = "Falta indicar la clasificación del fondo del seguro del estado"
    End Sub
    Private Sub EmpFaltaExencion()
        Msg = "Falta escoger un tipo de exención para este empleado"
    End Sub
    Private Sub EmpFaltaEstCivil()
        Msg = "Falta escoger le estatus civil de este empleado"
    End Sub

    ''' <summary>
    ''' The example date uses AnoInUse as its year. With 2024 the text ends "02/17/2024", showing
    ''' the month before the day.
    ''' </summary>
    Private Sub ErrorFechaEmp()
        Msg = "La fecha tiene que ser mes primero, y día después, por ej. 02/17/" & AnoInUse
    End Sub
    Private Sub FechaNacMal()
        Msg = "Corrija la Fecha de Nacimiento de este empleado, el mes va primero y el día después"
    End Sub

    ''' <summary>
    ''' Explains how the export is formatted, including a sample number without dashes. Cancelar is
    ''' first and Continuar second.
    ''' </summary>
    Private Sub ExpExpExcelEmp()
        Msg = "La exportación lleva los campos principales a Excel, pero no hace distinción;" & vbCrLf
        Msg = Msg & "por ejemplo del número seguro social, o sea no pone los guiones, igual la fecha." & vbCrLf & vbCrLf
        Msg = Msg & "ej. Seg Social 584-56-0006, escribe 584560006; la idea es que pueda importar a" & vbCrLf
        Msg = Msg & "otro programa sin el problema de los guiones"
        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Continuar"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' Sí/No confirmation before putting the codes back in their original order.
    ''' </summary>
    Private Sub SegResetCodigos()
        Msg = "¿Está seguro de hacer reset y volver al orden original de los códigos?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' The three lock notices differ only in their advice. Each shows valor18, the user/computer
    ''' holding the record, between blank lines, so valor18 must be set first.
    ''' </summary>
    Private Sub EmpleadoEnUsoNominas()
        Msg = "¡Este empleado está siendo utilizado actualmente en Nóminas en otra sesión!" & vbCrLf & vbCrLf
        Msg = Msg & "Usuario/Computadora: " & valor18 & vbCrLf & vbCrLf
        Msg = Msg & "Por favor, termine o cancele la nómina antes de modificarlo"

    End Sub

    Private Sub EmpleadoEnEmpEnUso()
        Msg = "¡Este empleado está siendo utilizado actualmente en otra sesión!" & vbCrLf & vbCrLf
        Msg = Msg & "Usuario/Computadora: " & valor18 & vbCrLf & vbCrLf
        Msg = Msg & "¡Trate de accederlo más tarde!"

    End Sub

    Private Sub EmpleadoUsadoEnNominas()
        Msg = "¡Este empleado está siendo utilizado por otro usuario!" & vbCrLf & vbCrLf
        Msg = Msg & "Usuario/Computadora: " & valor18 & vbCrLf & vbCrLf
        Msg = Msg & "Puede consultar el récord, pero no modificarlo."
    End Sub

    ''' <summary>
    ''' Long help text with blank lines between paragraphs. It explains the Pre-Nota choices 1 and
    ''' 2, and no buttons change.
    ''' </summary>
    Private Sub ExpPreNotes()
        Msg = "¿Qué es Pre-Nota?" & vbCrLf & vbCrLf
        Msg = Msg & "Para pago directo, todos los bancos afiliados a este plan, requieren que antes de que una nómina" & vbCrLf
        Msg = Msg & "pueda enviarse por pago directo, el banco reciba una Pre-Nota para cada nuevo empleado en el sistema" & vbCrLf & vbCrLf
        Msg = Msg & "Cuando agregue por primera vez a un empleado o edite uno que ya existe y que lo quiere integrar" & vbCrLf
        Msg = Msg & "a Pago Directo, debe escoger número 1, el número 2 es cuando ya se envió la Pre-Nota en alguna" & vbCrLf
        Msg = Msg & "nómina previa." & vbCrLf & vbCrLf
        Msg = Msg & "También en algunas situaciones o si el empleado cambia de banco, hay que" & vbCrLf
        Msg = Msg & "editar esto y marcar 1 para que vuelva a enviar la Pre-Nota."
    End Sub

    Private Sub WrongEmail()
        Msg = "Corrija la dirección de Email, debe ser una dirección válida" & vbCrLf
        Msg = Msg & "y debe tener '@' y la palabra: .com .net .org, u otra" & vbCrLf
        Msg = Msg & "extensión válida"

    End Sub
    ''' <summary>
    ''' valor1 is added last, on its own paragraph, as the code of the employee that already has the
    ''' same number.
    ''' </summary>
    Private Sub DuplicateEmpSS()
        Msg = "El número de seguro social entrado ya existe en el récord" & vbCrLf
        Msg = Msg & "del Empleado cuyo Código es mostrado aquí abajo: " & vbCrLf & vbCrLf
        Msg = Msg & valor1
    End Sub

    Private Sub ContEscCod()
        Msg = "¡Opps!  Tiene que escoger con el mouse un código del listado"
    End Sub

    ''' <summary>
    ''' The only three-button dialog: Cancelar, Inactivar and Borrar on First, Second and Third. No
    ''' other routine in this file makes ThirdButton visible, so the two-button routines leave it as
    ''' it was.
    ''' </summary>
    Private Sub ContBorrarOK()
        Msg = "Este Empleado no tiene pagos en su récord" & vbCrLf
        Msg = Msg & "si desea puede borrarlo totalmente o puede" & vbCrLf
        Msg = Msg & "inactivarlo y pasa a la lista de inactivos"
        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Inactivar"
        ThirdButton.Text = "Borrar"
        FirstButton.Visible = True
        SecondButton.Visible = True
        ThirdButton.Visible = True
    End Sub
    ''' <summary>
    ''' For an employee with no payments, the choice is only between cancelling and deleting, so
    ''' ThirdButton is left untouched.
    ''' </summary>
    Private Sub ContBorrarOKInactivo()
        Msg = "Este Empleado no tiene pagos en su récord" & vbCrLf
        Msg = Msg & "si desea puede borrarlo totalmente o puede" & vbCrLf
        Msg = Msg & "cancelar esta opción"
        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Borrar"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub
    ''' <summary>
    ''' When there are payments, only inactivation is offered: "No" first, "Si" second.
    ''' </summary>
    Private Sub ContInactivarOK()
        Msg = "Este Empleado tiene pagos en su récord, desea" & vbCrLf
        Msg = Msg & "inactivarlo y que pase a la lista de inactivos"
        FirstButton.Text = "No"
        SecondButton.Text = "Si"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' Informational only. It explains that reactivation is possible but deletion isn't, and
    ''' changes no buttons.
    ''' </summary>
    Private Sub ContDebeReactivar()
        Msg = "Este Empleado tiene nóminas en su récord, si desea puede reactivarlo" & vbCrLf
        Msg = Msg & "en el botón de la derecha, pero no puede borrarlo"
    End Sub
    ''' <summary>
    ''' Final confirmations for inactivating and deleting, both with "No" on FirstButton.
    ''' </summary>
    Private Sub ContEstaSegDesac()
        Msg = "¿Está seguro de Inactivar este Empleado?"
        FirstButton.Text = "No"
        SecondButton.Text = "Si"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    Private Sub ContEstaSegBorrar()
        Msg = "¿Está seguro de Borrar este Empleado?"
        FirstButton.Text = "No"
        SecondButton.Text = "Si"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub NoHayEmpleadosAun()
        Msg = "Debe crear Empleados primero antes de acceder esa pantalla"
    End Sub

    Private Sub NoHayPagosAun()
        Msg = "Debe crear pagos antes de Reconstruir la Data"
    End Sub

    Private Sub NuevosDatosSalv()
        Msg = "Los nuevos datos entrados han sido salvados"
    End Sub

    ''' <summary>
    ''' Offers converting an older file: FirstButton "Salir" exits, SecondButton "Convertir" goes
    ''' ahead.
    ''' </summary>
    Private Sub NoEsArchivoDeNMW()
        Msg = "El Archivo que escogió no es del programa de Nóminas de PR" & vbCrLf
        Msg = Msg & "o es de versiones previas al 2016." & vbCrLf & vbCrLf
        Msg = Msg & "Si es de la versión del 2015 y desea intentar" & vbCrLf
        Msg = Msg & "convertir la misma a esta nueva versión, presione" & vbCrLf
        Msg = Msg & "'Convertir' o Salir para cancelar el procedimiento"
        FirstButton.Text = "Salir"
        SecondButton.Text = "Convertir"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Points to the log file path for support; the text is fixed.
    ''' </summary>
    Private Sub ErrorSystemaEmp()
        Msg = "Hubo un error de Sistema al tratar de salvar este" & vbCrLf
        Msg = Msg & "Empleado, si continua el error envíe a Soporte por" & vbCrLf
        Msg = Msg & "Email, el archivo de log localizado en \Soporte.nmpr"
    End Sub

    ''' <summary>
    ''' Update-check notices. The first covers a server or missing-file problem, the second a
    ''' connection problem with advice on the Preferencias setting.
    ''' </summary>
    Private Sub GenAutoUpdateBad()
        Msg = "Aparentemente hay algún problema en el servidor en el Internet;" & vbCrLf
        Msg = Msg & "o quizás en la comunicación de su sistema, también es posible" & vbCrLf
        Msg = Msg & "que falte un archivo en el internet para bajar el update, envíe" & vbCrLf
        Msg = Msg & "un Email a soporte@soporte.example o trate más tarde"

    End Sub

    Private Sub GenAutoUpdateBadCon()
        Msg = "Hay problemas con su modem o con la conección al Internet" & vbCrLf
        Msg = Msg & "y no se puede verificar si hay un nuevo update. Si desea" & vbCrLf
        Msg = Msg & "cancelar la busqueda automática, puede indicarlo en el menú" & vbCrLf
        Msg = Msg & "de Preferencias, sin embargo recomendamos altamente que" & vbCrLf
        Msg = Msg & "mantenga la opción sin marcar para busqueda automática"

    End Sub

    ''' <summary>
    ''' Texts for a cancelled download and for already having the latest revision.
    ''' </summary>
    Private Sub GeAutoUpdateCancel()
        Msg = "Download Cancelado, el sistema no está al día," & vbCrLf
        Msg = Msg & "esto puede generar problemas con sus compañías"

    End Sub

    Private Sub GeAutoUpdateMasRec()
        Msg = "No hay nada nuevo en el Internet, usted" & vbCrLf
        Msg = Msg & "tiene la revisión más reciente, Felicidades"

    End Sub

    ''' <summary>
    ''' Ends with a vbCrLf after the last line.
    ''' </summary>
    Private Sub GenArchivoCorrupto()
        Msg = "Aparentemente hay algún problema en este archivo," & vbCrLf
        Msg = Msg & "puede ser que se haya corrompido, si logra abrir" & vbCrLf
        Msg = Msg & "simplemente sálvelo otra vez en el botón del disco" & vbCrLf

    End Sub

    ''' <summary>
    ''' Prompts shown before a folder can be renamed, created or chosen. Each is two lines with no
    ''' buttons.
    ''' </summary>
    Private Sub GenDebeEntrarNombreFolderSust()
        Msg = "Primero debe entrar el nuevo nombre arriba" & vbCrLf
        Msg = Msg & "para poder cambiar el nombre previo "
    End Sub

    Private Sub GenDebeEntrarElNombreFolder()
        Msg = "Primero debe entrar el nuevo nombre arriba" & vbCrLf
        Msg = Msg & "para poder crearlo en el folder que escoja"
    End Sub

    Private Sub GenDebeCrearFolderPrimero()
        Msg = "Primero debe escoger el Folder para" & vbCrLf
        Msg = Msg & "los PDF arriba, luego continúe aquí"
    End Sub

End Class
