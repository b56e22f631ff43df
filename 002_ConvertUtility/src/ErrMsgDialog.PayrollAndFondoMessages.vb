Imports Infragistics.Win.Misc

Partial Public Class ErrMsgDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every message method starts with a plain assignment to msg and not with "+=". Any text from
    ''' an earlier call is replaced, so calling two message methods in a row leaves only the second
    ''' text.
    ''' </summary>
    Private Sub YaExisteEsaEntidad()
        msg = "Ya existe esa Compañía o Entidad registrada"
    End Sub

    ''' <summary>
    ''' Multi-line texts are built with "=" and then "+=", and vbCrLf (carriage return plus line
    ''' feed) ends each line. The decimal values named in the text are only words here; no entered
    ''' value is checked.
    ''' </summary>
    Private Sub ErrNomSoloDec()
        msg = "Si escoje pagar por decimales, tiene que entrar" & vbCrLf
        msg += ".25 .50 .75 ó escoger pagar por minutos"
    End Sub

    ''' <summary>
    ''' Confirmation pattern: set the question, caption FirstButton "No" and SecondButton "Sí", then
    ''' show both. Methods without this block change only msg and leave the buttons as the dialog
    ''' already has them.
    ''' </summary>
    Private Sub BorrarTrans()
        msg = "¿Desea Borrar esta entrada?"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub

    ''' <summary>
    ''' Information notice with two lines joined by vbCrLf. It sets only msg and touches no button.
    ''' </summary>
    Private Sub SegSocialManual()
        msg = "Si entra la cantidad manual en cualquiera de estas cuatro retenciones, luego " & vbCrLf
        msg += "puede entrar un cero para que el sistema recalcule cada deducción nuevamente."
    End Sub

    ''' <summary>
    ''' Fixed two-line explanation. It sets only msg, so the buttons keep whatever visibility they
    ''' had before.
    ''' </summary>
    Private Sub MealTime()
        msg = "El período de 'Meal Time' aplica a empleados que comenzaron antes de la Reforma Laboral del 2017" & vbCrLf
        msg += "a base de tiempo doble, pero los que comenzaron posterior les aplica a tiempo y medio"
    End Sub

    ''' <summary>
    ''' Embeds the text that AimFunctions.FechaInvertBackE returns for valor8. valor8 must be set to
    ''' a value that function accepts before this method runs. Buttons follow the usual No/Sí order,
    ''' so SecondButton confirms.
    ''' </summary>
    Private Sub SeguroRepetir()
        msg = "¿Está seguro de repetir la nómina de " & AimFunctions.FechaInvertBackE(valor8)


        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub

    ''' <summary>
    ''' Two-line notice about a transaction in use on another machine. It sets only msg and performs
    ''' no locking check itself.
    ''' </summary>
    Private Sub TranEnUso()
        msg = "Esta transacción se está usando en otra " & vbCrLf
        msg += "máquina, intente más tarde"
    End Sub

    ''' <summary>
    ''' Same No/Sí layout as BorrarTrans, so SecondButton is the confirming answer here too.
    ''' </summary>
    Private Sub SeguroDeBorrar()
        msg = "¿Está seguro de Borrar esta(s) Nómina(s)?"


        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Three fixed lines with hard breaks from vbCrLf. The dialog shows them exactly as split here.
    ''' This method does not inspect the employee record.
    ''' </summary>
    Private Sub NoFechaNac()
        msg = "Este empleado no tiene fecha de Nacimiento, sin la" & vbCrLf
        msg += "misma no podemos continuar, vaya al record del" & vbCrLf
        msg += "empleado y entre esa fecha"
    End Sub

    ''' <summary>
    ''' Longest of the plain notices. It explains why a salary field can show zero, but computes
    ''' nothing; it only builds msg.
    ''' </summary>
    Private Sub PagarXSueldo()
        msg = "Este renglón depende de la entrada de sueldo en el" & vbCrLf
        msg += "récord del empleado y va de la mano con el tipo de" & vbCrLf
        msg += "nómina que esté haciendo, Semanal, Quincenal, etc." & vbCrLf
        ' An empty string followed by vbCrLf adds a blank line between the explanation above and
        ' the example below.
        msg += "" & vbCrLf
        msg += "Por ejemplo si escoge Bi-Semanal pero no entró la" & vbCrLf
        msg += "cantidad del sueldo bi-semanal en el récord del" & vbCrLf
        msg += "empleado, aquí aparece cero"
    End Sub


    ''' <summary>
    ''' Only sets the text telling the user to rebuild totals. This method starts no rebuild and
    ''' changes no data.
    ''' </summary>
    Private Sub ReconstruirNomBorrar()
        msg = "Usted borró o alteró la fecha de ciertas nóminas que" & vbCrLf
        msg += "ya estaban contabilizadas en los archivos de totales," & vbCrLf
        msg += "debe reconstruir la data de totales en el menu de" & vbCrLf
        msg += "Mantenimiento"
    End Sub

    ''' <summary>
    ''' Same No/Sí layout as BorrarTrans, so SecondButton means the date change is accepted.
    ''' </summary>
    Private Sub SeguroDeCambiarLaFecha()
        msg = "¿Está seguro de cambiar la fecha de la nómina escogida?"


        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' The double vbCrLf after the first sentence leaves a blank line. The remaining four lines
    ''' form one paragraph of instructions.
    ''' </summary>
    Private Sub HacerEntradaMax()
        msg = "¡Escogío un año en la fecha que no tiene entrada en la tabla de porcientos!" & vbCrLf & vbCrLf
        msg += "Abra el menú de Mantenimiento, vaya a la tabla de porcientos y al final de esa tabla," & vbCrLf
        msg += "haga la entrada del año que escogío. Si no tiene el máximo del Seguro Social para el" & vbCrLf
        msg += "año escogido, entre una cantidad aproximada, el programa luego la va actualizar," & vbCrLf
        msg += "automaticamente cuando el IRS actualice ese máximo."
    End Sub

    ''' <summary>
    ''' Notice with a blank line after the heading sentence. It sets only msg; the incomplete row it
    ''' describes is not found here.
    ''' </summary>
    Private Sub TablaPorcLineaVacia()
        msg = "¡Alguna línea de la tabla de porcientos esta incompleta" & vbCrLf & vbCrLf
        msg += "Usualmente es la más reciente, que está abajo."
    End Sub

    ''' <summary>
    ''' Single-line notice; no amounts are compared in this method.
    ''' </summary>
    Private Sub MaximoDebeSerMayor()
        msg = "¡El máximo entrado en la nueva línea tiene que ser mayor que el previo!"
    End Sub

    ''' <summary>
    ''' Button order is reversed here: FirstButton is "Sí" and SecondButton is "No". A caller must
    ''' treat FirstButton as the go-ahead for this message, unlike most other confirmations. The
    ''' download and rebuild the text describes are not performed here.
    ''' </summary>
    Private Sub SeguroResetTodoTablaPorc()
        msg = "Esta opción descargará la tabla oficial de porcentajes y máximos desde los servidores" & vbCrLf
        msg += "de Fabrikam Software y reconstruirá la tabla de porcentajes anuales." & vbCrLf & vbCrLf
        msg += "Se conservarán los registros personalizados necesarios para" & vbCrLf
        msg += "mantener intactos los cálculos de nóminas ya procesadas." & vbCrLf & vbCrLf
        msg += "¿Desea Continuar?"

        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' Notice with a blank line before the retry request. It sets only msg.
    ''' </summary>
    Private Sub ErrorIndefinidoTablaPorc()
        msg = "¡Algo inexplicable sucedió al crear la tabla de porcientos y no se pudo completar!" & vbCrLf & vbCrLf
        msg += "¡Intente nuevamente!"
    End Sub

    ''' <summary>
    ''' FormatCurrency formats valor18 with the current culture's currency rules, and a period is
    ''' added after it. For example, 1234.5 under an en-US culture gives "$1,234.50.". No comparison
    ''' between the discount and the balance happens here.
    ''' </summary>
    Private Sub DescuentPrestamo()
        msg = "El descuento no puede exceder el balance pendiente de " & FormatCurrency(valor18) & "."
    End Sub

    ''' <summary>
    ''' Single-line confirmation of a save. It shows no answer buttons of its own.
    ''' </summary>
    Private Sub CambiosTablaPorcCompletado()
        msg = "¡Tabla de Porcientos salvada!"
    End Sub

    ''' <summary>
    ''' Single-line failure notice. It sets only msg.
    ''' </summary>
    Private Sub ErrorBorrarTrans()
        msg = "No se pudo borrar la transacción. No se realizaron cambios."
    End Sub

    ''' <summary>
    ''' Formats valor18 the same way as DescuentPrestamo but adds no period after the amount. Both
    ''' methods read the same member, so it must hold the amount to show before either one runs.
    ''' </summary>
    Private Sub BalancePrestamo()
        msg = "El balance pendiente de este préstamo es de " & FormatCurrency(valor18)
    End Sub

    ''' <summary>
    ''' Reversed order again: FirstButton is "Sí", meaning the record should be updated, and
    ''' SecondButton is "No".
    ''' </summary>
    Private Sub ActRecordEmpAgricola()
        msg = "¡Este empleado no está marcado como Empleado Agrícola en su récord!" & vbCrLf & vbCrLf
        msg += "¿Desea que actualice su récord internamente para que" & vbCrLf
        msg += "en lo sucesivo, siempre caiga en agrícola?"

        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' NoPrest1 and NoPrest2 differ only in the loan number in their text. Each sets only msg.
    ''' </summary>
    Private Sub NoPrest1()
        msg = "No se puede modificar el descuento del préstamo 1 porque corresponde a otro préstamo"
    End Sub

    Private Sub NoPrest2()
        msg = "No se puede modificar el descuento del préstamo 2 porque corresponde a otro préstamo"
    End Sub

    ''' <summary>
    ''' Four-line notice with a blank line before the last sentence. That last string starts with a
    ''' space, which stays in the shown text.
    ''' </summary>
    Private Sub ExpEmpExentos()
        msg = "Este informe muestra las vacaciones y licencia por enfermedad calculadas según las fórmulas configuradas" & vbCrLf
        msg += "para cada empleado. Tome en consideración que los empleados clasificados como Administradores," & vbCrLf
        msg += "Ejecutivos o Profesionales exentos de la Ley 180 no están sujetos a las disposiciones de dicha ley." & vbCrLf & vbCrLf
        msg += " Verifique la clasificación correspondiente ya que en este informe no se hace esa distinción y se muestran todos."
    End Sub

    ''' <summary>
    ''' Public, unlike most message methods here, so code outside the class can call EscojaDep,
    ''' EscojaPro, EscojaCat, EscojaEnt and EscojaMeses directly. Each one sets only msg.
    ''' </summary>
    Public Sub EscojaDep()
        msg = "Escoja el Departamento por el cual desea los" & vbCrLf
        msg += "totales, antes de procesar el informe"

    End Sub

    ''' <summary>
    ''' Same text as EscojaDep, with the word for project in place of department.
    ''' </summary>
    Public Sub EscojaPro()
        msg = "Escoja el Proyecto por el cual desea los" & vbCrLf
        msg += "totales, antes de procesar el informe"

    End Sub

    ''' <summary>
    ''' Same two-line layout as EscojaDep, naming a category.
    ''' </summary>
    Public Sub EscojaCat()
        msg = "Escoja la Categoría por la cual desea los" & vbCrLf
        msg += "totales, antes de procesar el informe"

    End Sub

    ''' <summary>
    ''' Same two-line layout as EscojaDep, naming an entity.
    ''' </summary>
    Public Sub EscojaEnt()
        msg = "Escoja la Entidad por la cual desea los" & vbCrLf
        msg += "totales, antes de procesar el informe"

    End Sub


    ''' <summary>
    ''' Public single-line prompt for a start and end month. It sets only msg.
    ''' </summary>
    Public Sub EscojaMeses()

        msg = "¡Escoja el mes de comienzo y de terminación!"


    End Sub

    ''' <summary>
    ''' Three-line notice pointing the user to the maintenance percentage table. Nothing in the
    ''' table is read here.
    ''' </summary>
    Private Sub ErrProbTablaSS()
        msg = "Hay un problema en los máximos del Seguro Social;" & vbCrLf
        msg += "revise la tabla de porcientos en el menu de" & vbCrLf
        msg += "mantenimiento, debe faltar la cantidad correcta"
    End Sub


    ''' <summary>
    ''' Text only; this method does not check whether a date was entered.
    ''' </summary>
    Private Sub F940FechaFalta()
        msg = "Si escoge para someter pago con la planilla debe entrar" & vbCrLf
        msg += "la fecha en la que el pago se puede procesar"
    End Sub

    ''' <summary>
    ''' NoExisteData names a period, while NoExisteDataG names a description. Both set only msg.
    ''' </summary>
    Private Sub NoExisteData()
        msg = "No existe Data para el período escogido."

    End Sub

    Private Sub NoExisteDataG()
        msg = "No existe Data para la descripción escogida."
    End Sub

    ''' <summary>
    ''' Uses "Cancelar" and "Continuar" instead of No/Sí. FirstButton is the cancelling choice and
    ''' SecondButton the continuing one. The per-employee record change described in the text is not
    ''' done here.
    ''' </summary>
    Private Sub NumConfCam()
        msg = "El número de confirmación previamente procesado no" & vbCrLf
        msg += "es igual que el entrado para este nuevo proceso" & vbCrLf & vbCrLf
        msg += "El sistema cambiará el mismo en el récord de cada empleado."

        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Continuar"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' ComienzoMenor covers months and ComienzoMenorAno covers years. Neither compares values; each
    ''' only sets msg.
    ''' </summary>
    Private Sub ComienzoMenor()
        msg = "¡El mes de comienzo no puede ser mayor al de terminación!"
    End Sub

    Private Sub ComienzoMenorAno()
        msg = "¡El año de comienzo no puede ser mayor al de terminación!"
    End Sub

    ''' <summary>
    ''' Single-line notice about missing signature fields.
    ''' </summary>
    Private Sub PlanSSInfoFirma()
        msg = "¡Falta Información en los encasillados para la Firma!"
    End Sub

    ''' <summary>
    ''' Single-line notice asking for the industrial code selection.
    ''' </summary>
    Private Sub FaltaClasificacion()
        msg = "Tiene que escoger el Código Industrial en el combo abajo"
    End Sub


    ''' <summary>
    ''' Single-line notice; it does not fill or verify employees itself.
    ''' </summary>
    Private Sub DebePresionarLlenar()
        msg = "Tiene que presionar el botón al lado para llenar o verificar manualmente los empleados"
    End Sub


    ''' <summary>
    ''' FaltaInfoUnaLineaFondo, FaltaNumPoliza and FaltaTipoPat are one-line notices for missing
    ''' form data.
    ''' </summary>
    Private Sub FaltaInfoUnaLineaFondo()
        msg = "Falta información en una de las líneas de cantidades"
    End Sub


    Private Sub FaltaNumPoliza()
        msg = "Falta el número de la póliza"
    End Sub

    Private Sub FaltaTipoPat()
        msg = "Falta el Tipo de Patrono"
    End Sub


    ''' <summary>
    ''' No/Sí layout, so SecondButton means continue without the full control number.
    ''' </summary>
    Private Sub ContinuarSinNumeroControl()
        msg = "¿Continuar sin el número de control completo?"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Same No/Sí layout as ContinuarSinNumeroControl; SecondButton means continue without the
    ''' payment amount.
    ''' </summary>
    Private Sub ContinuarSinCantPago()
        msg = "Continuar sin cantidad de pago en encasilado 5"


        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' Same No/Sí layout; SecondButton means continue without an amount to remit.
    ''' </summary>
    Private Sub ContinuarSinCantRemitir()
        msg = "Continuar sin cantidad a remitir con planilla"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' Single-line notice about an incomplete remittance address.
    ''' </summary>
    Private Sub FondoFaltaDir()
        msg = "Falta algo en la dirección de la oficina a remitir"
    End Sub


    ''' <summary>
    ''' No/Sí layout; SecondButton confirms copying the previous form.
    ''' </summary>
    Private Sub SeguroCopiarPla()
        msg = "¿Está seguro de copiar la planilla previa si existe?"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Three paragraphs separated by blank lines. It only explains that the fields are optional; no
    ''' field is changed.
    ''' </summary>
    Private Sub ExpInfoAdicFondo()
        msg = "Debido a que la planilla del Fondo ahora se radica" & vbCrLf
        msg += "electrónicamente, estos campos son opcionales." & vbCrLf & vbCrLf
        msg += "¡Cumplimentar y si desea imprimir a PDF esta planilla es con la" & vbCrLf
        msg += "intención de que se le haga más fácil llenar la planilla online!" & vbCrLf & vbCrLf
        msg += "Normalmente la planilla online tiene la información que se llena" & vbCrLf
        msg += "en estos encasillados, pero si usted desea los puede llenar."
    End Sub

    ''' <summary>
    ''' Single-line prompt to choose a quarter first.
    ''' </summary>
    Private Sub EscojaTrimPrimero()
        msg = "Escoja el Trimestre primero"
    End Sub


    ''' <summary>
    ''' Two-line notice. It does not check the stored specialist data; it only sets msg.
    ''' </summary>
    Private Sub NoExistNumPTin()
        msg = "No existe número de PTin entrado en los datos de Especialista," & vbCrLf
        msg += "entre esos datos y luego puede escoger la opción de PTIN"

    End Sub


    ''' <summary>
    ''' Two-line notice; it sets only msg.
    ''' </summary>
    Private Sub ReqInfoAgenteODueno()
        msg = "En la persona a discutir la planilla escogió una" & vbCrLf
        msg += "opción que arriba no tiene información"
    End Sub

    ''' <summary>
    ''' EscojaAno940PR and EntreCant940PR are single-line prompts that set only msg.
    ''' </summary>
    Private Sub EscojaAno940PR()
        msg = "Escoja el Año primero!"
    End Sub

    Private Sub EntreCant940PR()
        msg = "Entre la cantidad a pagar de la 940PR-V"
    End Sub


    ''' <summary>
    ''' The amount limit appears only in the text. No balance is compared in this method.
    ''' </summary>
    Private Sub NoPuedePagarConPlanilla()
        msg = "Cuando el balance adeudado, (ver línea (B) arriba) es igual" & vbCrLf
        msg += "o mayor de $500, no puede incluir pago con planilla," & vbCrLf
        msg += " tiene que pagar a través de EFTPS del IRS"
    End Sub


    ''' <summary>
    ''' Ends with a trailing vbCrLf, so the message finishes with an empty last line.
    ''' </summary>
    Private Sub QBWAbrirsePrimero()
        msg = "¡Quickbooks debe abrirse primero!" & vbCrLf & vbCrLf
        msg += "O puede ser que esta abriendo Quickbooks como" & vbCrLf
        msg += "administrador;verifique que en compatibility del icono," & vbCrLf
        msg += "no diga 'Run as Administrator'" & vbCrLf
    End Sub

    ''' <summary>
    ''' Shows ContextText and then FormatText, each on its own line with blank lines around it, so
    ''' the user can compare the two company names. Both members must already hold those names. This
    ''' method does not compare them; it only asks, with SecondButton "Sí" meaning continue.
    ''' </summary>
    Private Sub ExpNoLaMismaComp()
        msg = "La compañía abierta en Quickbooks es: " & vbCrLf & vbCrLf
        msg += ContextText & vbCrLf & vbCrLf
        msg += "La compañía utilizandose en este programa es:" & vbCrLf & vbCrLf
        msg += FormatText & vbCrLf & vbCrLf
        msg += "Aparentemente hay diferencias en el nombre" & vbCrLf & vbCrLf
        msg += "¿Desea Continuar de todos modos?"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub


    ''' <summary>
    ''' No/Sí layout; SecondButton means go ahead with a first export to this company.
    ''' </summary>
    Private Sub ExpNoNingunaAntes()
        msg = "No se han hecho exportaciones de nóminas" & vbCrLf
        msg += "a esta compañía antes, ¿Continuar?"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' No/Sí layout; SecondButton means transfer again. The trailing vbCrLf adds an empty final
    ''' line.
    ''' </summary>
    Private Sub FechaYaTrasladada()
        msg = "¡La Nómina escogida fue trasladada previamente!" & vbCrLf & vbCrLf
        msg += "¿Desea trasladarla nuevamente?" & vbCrLf

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub

    ''' <summary>
    ''' Three-line notice about choosing a bank account. No combo contents are inspected here.
    ''' </summary>
    Private Sub QBWNoHayCuentaBanco()
        msg = "¡No ha escogido una cuenta de Banco en el combo" & vbCrLf
        msg += "para esos efectos. Si no aparecen cuentas en ese" & vbCrLf
        msg += "combo, al menos una debe crear en Quickbooks"
    End Sub


    ''' <summary>
    ''' Single-line prompt to pick a payroll listing date first.
    ''' </summary>
    Private Sub QBWSelectUnaNominaPrimero()
        msg = "Primero seleccione una fecha de listado de Nóminas"
    End Sub


    ''' <summary>
    ''' Four lines with blank lines around the middle instruction. It sets only msg.
    ''' </summary>
    Private Sub QBWFechaCierre()
        msg = "¡Quickbooks tiene una fecha de cierre establecida por el Administrador!" & vbCrLf & vbCrLf
        msg += "Para poder registrar los cheques de la nómina escogida la fecha " & vbCrLf
        msg += "tiene que ser cambiada a una fecha previa a la fecha de los cheques" & vbCrLf & vbCrLf
        msg += "¡Comuníquese con el administrador de Quickbooks!"
    End Sub


    ''' <summary>
    ''' QBWExpClosingDate is worded for checks, QBWExpClosingDateJrnl for a journal adjustment, and
    ''' QBclosingDate is a shorter general form. None of them reads any date; each only sets msg.
    ''' </summary>
    Private Sub QBWExpClosingDate()
        msg = "No se pueden salvar los cheques a Quickbooks porque la" & vbCrLf
        msg += "fecha de cierre es posterior a la fecha de los pagos" & vbCrLf
        msg += "a trasladar. Solicite al Administrador que remueva esa " & vbCrLf
        msg += "fecha en Quickbooks antes de intentarlo nuevamente"
    End Sub


    Private Sub QBWExpClosingDateJrnl()
        msg = "No se puede salvar el ajuste de Jornal a Quickbooks porque la" & vbCrLf
        msg += "fecha de cierre es posterior a la fecha del mismo." & vbCrLf & vbCrLf
        msg += "Solicite al Administrador que remueva esa fecha en" & vbCrLf
        msg += "Quickbooks antes de intentarlo nuevamente"
    End Sub

    ''' <summary>
    ''' Single-line completion notice for the adjustment export.
    ''' </summary>
    Private Sub ExportFinishDeExpAJuste()
        msg = "Exportación del Ajuste terminado"
    End Sub


    Private Sub QBclosingDate()
        msg = "Aparentemente la fecha de cierre de la compañía es" & vbCrLf
        msg += "posterior a la fecha del ajuste de nómina que desea" & vbCrLf
        msg += "exportar"
    End Sub

    ''' <summary>
    ''' NoExistenSalAgri and NoExistenSalEseAno differ only in naming agricultural salaries. Neither
    ''' queries any data.
    ''' </summary>
    Private Sub NoExistenSalAgri()
        msg = "No existen Salarios Agrícolas para el año escogido"
    End Sub

    Private Sub NoExistenSalEseAno()
        msg = "No existen Salarios para el año escogido"
    End Sub

    ''' <summary>
    ''' Two lines separated by a blank line. The user's choice between the two options is not read
    ''' here.
    ''' </summary>
    Private Sub EscojaAplORem()
        msg = "Hay cantidad pagada en exceso, tiene que escoger" & vbCrLf & vbCrLf
        msg += "Aplicar Próxima Planilla o Reintegrar"
    End Sub


    ''' <summary>
    ''' Fixed explanatory text. No year is checked in this method.
    ''' </summary>
    Private Sub NoListaParaEsteAnoX()
        msg = "Para los años 2020, 2021 y 2022 debido a la pandemia del Covid-19 esta forma no ha sido" & vbCrLf
        msg += "actualizada, la razón es que es demasiada programación para algo que ya va cediendo" & vbCrLf
        msg += "y que es temporero; por lo que sugerimos que se llene manualmente durante este período" & vbCrLf & vbCrLf
        msg += "Puede imprimir la forma y llenarla en pantalla y luego imprimirla desde el Reader"
    End Sub

    ''' <summary>
    ''' Five lines with a blank line before the suggested procedure. It sets only msg.
    ''' </summary>
    Private Sub W2NoImprimirComplete()
        msg = "Algún empleado en el listado de Impresión no tiene" & vbCrLf
        msg += "número de control y éste es requerido para Imprimir" & vbCrLf & vbCrLf
        msg += "El procedimiento es someter electronico primero," & vbCrLf
        msg += "así se asignan los números de control y luego puede" & vbCrLf
        msg += "imprimir en papel"
    End Sub


    ''' <summary>
    ''' The five-character rule appears only in the text; no length is checked here.
    ''' </summary>
    Private Sub W2AccessCode()
        msg = "El código de acceso requiere cinco caracteres"
    End Sub

    ''' <summary>
    ''' No/Sí layout; SecondButton means replace the existing file. The two trailing vbCrLf leave
    ''' blank space below the question.
    ''' </summary>
    Private Sub W2FileExiste()
        msg = "El archivo para exportación de este período" & vbCrLf
        msg += "ya existe en el folder, ¿Desea sustituir?" & vbCrLf & vbCrLf

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub

    ''' <summary>
    ''' Same wording and No/Sí layout as W2FileExiste, but for the direct-payment file.
    ''' </summary>
    Private Sub PagoDirExiste()
        msg = "El archivo para Pago Directo que desea procesar" & vbCrLf
        msg += "ya existe en el folder, ¿Desea sustituir?" & vbCrLf & vbCrLf

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True


    End Sub

    ''' <summary>
    ''' Three-line notice listing the required fields. It validates nothing itself.
    ''' </summary>
    Private Sub ErrorPagDirEmp()
        msg = "Debe completar los campos, el número de ruta" & vbCrLf
        msg += "y el número de cuenta son requeridos, así como" & vbCrLf
        msg += "escoger tipo de cuenta y Pre Notes"

    End Sub

    ''' <summary>
    ''' Three-line notice. It sets only msg and changes no employee record.
    ''' </summary>
    Private Sub YaTodosTienePreNotes()
        msg = "Todos los empleados en esta nómina tienen su Pre-Nota" & vbCrLf
        msg += "enviada; si desea enviarla nuevamente, actualice el" & vbCrLf
        msg += "récord del empleado y cambie la Pre-Nota a número 1"
    End Sub

    ''' <summary>
    ''' Three-line error notice about the pre-note process. It sets only msg.
    ''' </summary>
    Private Sub HuboProblemasPreNotes()
        msg = "El proceso ha generado un error, verifique los récord" & vbCrLf
        msg += "de empleados en esta nómina que tengan la información" & vbCrLf
        msg += "adecuada"

    End Sub

    ''' <summary>
    ''' Three-line help text; it sets only msg.
    ''' </summary>
    Private Sub PagoHorasEsp()
        msg = "Escoja el pago exento que aplique; estos pagos se reportan" & vbCrLf
        msg += "en la forma W2s al final del año, en los encasillados" & vbCrLf
        msg += "16, 16A y 16B"

    End Sub

    ''' <summary>
    ''' No/Sí layout; SecondButton confirms restoring the main file from the chosen copy.
    ''' </summary>
    Private Sub SeguroRestaurarTemp()
        msg = "¿Está seguro de restaurar el archivo principal con la copia escogida?"

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' RestauracionCompletada and EstaDesactivadoSalvarTemp are one-line notices that set only msg.
    ''' </summary>
    Private Sub RestauracionCompletada()
        msg = "¡El archivo escogido ya fue Restaurado!"

    End Sub

    Private Sub EstaDesactivadoSalvarTemp()
        msg = "La función de Salvar Archivos Temporeros está desactivada, puede activar en Preferencias"

    End Sub


    ''' <summary>
    ''' The only message that shows ConversionCheckBox. It makes the checkbox visible before it
    ''' captions and shows the No/Sí buttons, and it never hides the checkbox afterward. The
    ''' conversion the text describes does not run here; this method only sets text and control
    ''' state.
    ''' </summary>
    Private Sub MensajeVacEnf()

        msg = "¡En esta nueva versión del programa de Nóminas, el sistema de calcular vacaciones y enfermedad se rehizo" & vbCrLf
        msg += "desde cero y fue reprogramado en su totalidad, para ajustarnos más a la ley 180 Vigente!" & vbCrLf & vbCrLf
        msg += "Cuando la conversión corra, se eliminarán las fórmulas anteriores de Vacaciones y Enfermedad," & vbCrLf
        msg += " tanto del Default de la compañía como de los empleados." & vbCrLf & vbCrLf
        msg += "¡Después de convertir, revise la nueva tabla estándar y si usted ofrece más beneficios a sus empleados, puede" & vbCrLf
        msg += "añadir formulas adicionales que sean mas favorables en los records de empleados o en la tabla estandar!" & vbCrLf & vbCrLf
        msg += "¿Desea Continuar?" & vbCrLf
        ConversionCheckBox.Visible = True
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True

    End Sub

    ''' <summary>
    ''' No/Sí layout; SecondButton means process the other file now.
    ''' </summary>
    Private Sub ContinuarLocal()
        msg = "Para el Departemento de Hacienda el archivo a" & vbCrLf
        msg += "someter electrónicamente es diferente" & vbCrLf & vbCrLf
        msg += "¿Desea Procesar ese Archivo ahora?" & vbCrLf

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' W2NotReady18 and W2NotReady are fixed notices that set only msg.
    ''' </summary>
    Private Sub W2NotReady18()
        msg = "La rutina de exportación está lista, pero SURI no está listo aún," & vbCrLf
        msg += "tan pronto ellos abran el sistema para el año escogido, lo" & vbCrLf
        msg += "trabajamos y subiremos un 'Update'.  Gracias"

    End Sub

    Private Sub W2NotReady()
        msg = "Por favor, utilice la exportación a Excel como alternativa; estamos" & vbCrLf
        msg += "terminando esta parte para cuando son mas de 250 comprobantes," & vbCrLf
        msg += "pero si son menos la anternativa es viable. En uno o dos días" & vbCrLf
        msg += "debe estar lista esta parte, recabamos su indulgencia"

    End Sub

    ''' <summary>
    ''' Two-line notice; it sets only msg.
    ''' </summary>
    Private Sub W2cNotReady()
        msg = "A partir del año 2018 las correcciones de las W2s se" & vbCrLf
        msg += "trabajan directamente en SURI. Gracias"
    End Sub


    ''' <summary>
    ''' Two-line notice; no data is queried here.
    ''' </summary>
    Private Sub NoExistenW2()
        msg = "No existen W2s Sometidas por medio de" & vbCrLf
        msg += "este programa para el año escogido"
    End Sub


    ''' <summary>
    ''' No/Sí layout: FirstButton stops the process and SecondButton continues with the employees.
    ''' </summary>
    Private Sub W2ContinuarMag()
        msg = "¿Continuamos con los empleados o detenemos el proceso?" & vbCrLf

        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True


    End Sub

    ''' <summary>
    ''' Reversed order: FirstButton "Sí" means print the listing and SecondButton "No" skips it.
    ''' </summary>
    Private Sub W2ImpListadoSiNo()
        msg = "¿Desea Imprimir un listado de" & vbCrLf
        msg += "las W2 que acaba de procesar?"

        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' Two-line notice that no file was replaced. It sets only msg.
    ''' </summary>
    Private Sub W2MagCancelado()
        msg = "El proceso del sistema magnético fue cancelado por" & vbCrLf
        msg += "el usuario, no se ha sustituido archivo alguno"
    End Sub

    ''' <summary>
    ''' The six-character rule appears only in the text; no length is checked here.
    ''' </summary>
    Private Sub W2WFID()
        msg = "El WFID requiere seis caracteres"
    End Sub

    ''' <summary>
    ''' Appends valor after a blank line. Its text is shown as it stands, so valor must hold the
    ''' employee identification before this method runs.
    ''' </summary>
    Private Sub W2ErrorEmp()
        msg = "El siguiente empleado, tiene problemas" & vbCrLf
        msg += "en su récord, no se puede continuar" & vbCrLf & vbCrLf
        msg += valor
    End Sub

    ''' <summary>
    ''' Two-line notice; it sets only msg.
    ''' </summary>
    Private Sub W2FaltaInfoEnInfo()
        msg = "Falta completar alguno de los campos requeridos" & vbCrLf
        msg += "marcados con asterisco Rojo"
    End Sub

    ''' <summary>
    ''' Two-line notice; no field is checked here.
    ''' </summary>
    Private Sub EntrarNumInicialW2c()
        msg = "Falta el número de control de corrección" & vbCrLf
        msg += "inicial; éntrelo arriba"
    End Sub

    ''' <summary>
    ''' Reversed order: FirstButton "Sí" means re-initialize with the entered number.
    ''' </summary>
    Private Sub SeguroReinicial()
        msg = "¿Está seguro de re-inicializar con el número entrado arriba?"

        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub


    ''' <summary>
    ''' Fixed three-line notice; it sets only msg.
    ''' </summary>
    Private Sub CorrerConNm2017()
        msg = "Para esas W2s utilice el programa Nóminas de PR 2017." & vbCrLf
        msg += "Se obtiene gratis si esta es una versión registrada." & vbCrLf
        msg += "visite el fabrikam-software.example"

    End Sub

    ''' <summary>
    ''' Two-line notice; it sets only msg.
    ''' </summary>
    Private Sub FaltaNumeroSerie()
        msg = "El número de control arriba es requerido someterlo completo" & vbCrLf
        msg += "para procesar las W2; éntrelo e intente otra vez"

    End Sub


    ''' <summary>
    ''' Reversed order: FirstButton "Sí" means print the listing without the confirmation number.
    ''' The required format is only described in the text; no entry is checked.
    ''' </summary>
    Private Sub FaltaNumeroConfRadElec()
        msg = "El número de Confirmación de Radicación Electrónica es" & vbCrLf
        msg += "requerido para para procesar las W2, se requiere una" & vbCrLf
        msg += "letra a la izquierda y seis números después." & vbCrLf & vbCrLf
        msg += "¿Desea imprimir el listado sin ese número?"

        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' Two-line notice about an empty processing list. It sets only msg.
    ''' </summary>
    Private Sub NadieEnPrintListW2()
        msg = "No hay ningun Empleado en el listado de Procesar, puede" & vbCrLf
        msg += "escoger los deseados del listado a la izquierda"

    End Sub


    ''' <summary>
    ''' Four-line notice; it sets only msg.
    ''' </summary>
    Private Sub EscTipoNeg()
        msg = "Debe escoger el tipo de negocio, parte inferior de" & vbCrLf
        msg += "la pantalla de Crear/Editar Compañia, aunque esté" & vbCrLf
        msg += "marcado, presione nuevamente la opción deseada y " & vbCrLf
        msg += "luego, presione ACTUALIZAR DATOS"

    End Sub


    ''' <summary>
    ''' Reversed order: FirstButton "Sí" confirms deleting the control numbers. This is the opposite
    ''' of BorrarTrans, where SecondButton confirms.
    ''' </summary>
    Private Sub SeguroBorrarNumSerie()
        msg = "¿Está seguro de borar los números de Control?" & vbCrLf & vbCrLf
        msg += "Si ya sometió electrónicamente, borrar estos " & vbCrLf
        msg += "números puede causar problemas posteriores si" & vbCrLf
        msg += "desea luego imprimir una o más formas."

        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub

    ''' <summary>
    ''' The folder path is literal text in the message. This method does not check whether the
    ''' template exists; it only sets msg.
    ''' </summary>
    Private Sub NoExistenTemplate()
        msg = "Falta el Template de Excel para hacer la exportación;" & vbCrLf
        msg += "usualmente se copia durante la instalacion al folder" & vbCrLf & vbCrLf
        msg += "FabrikamSoft\Fabrikam.nmpr\FabrikamPFiles" & vbCrLf & vbCrLf
        msg += "Puede ser que se haya borrado manualmente." & vbCrLf & vbCrLf
        msg += "Puede solicitarlo a Fabrikam Software por medio de Email cuando" & vbCrLf
        msg += "lo haga indique que es el Template de Excel para la" & vbCrLf
        msg += "exportación de la W2s"
    End Sub

    ''' <summary>
    ''' Explanatory notice split into three paragraphs by double vbCrLf. It sets only msg and
    ''' changes no numbers.
    ''' </summary>
    Private Sub NumControlElUsuario()
        msg = "A partir del 2018 es el usuario quien determina los números" & vbCrLf
        msg += "de control para utilizarse en la exportación y el sistema" & vbCrLf
        msg += "guarda el número en el récord del empleado" & vbCrLf & vbCrLf
        msg += "En cuanto al número inicial, si ya había hecho una exportación," & vbCrLf
        msg += "el sistema utiliza los números exportados previamente, por lo" & vbCrLf
        msg += "que los números en ocasiones no parecen estar en secuencia." & vbCrLf & vbCrLf
        msg += "Usted puede hacer 'reset' de los números presionando la opción" & vbCrLf
        msg += "para estos efectos"

    End Sub


End Class
