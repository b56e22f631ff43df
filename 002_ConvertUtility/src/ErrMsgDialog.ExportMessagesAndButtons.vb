Partial Public Class ErrMsgDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each builder in this class starts with a plain assignment to msg and then appends with +=.
    ''' Calling a second builder therefore replaces the text of the first instead of adding to it.
    ''' </summary>
    Private Sub SugerimosRevisarPlanillas()
        msg = "INSTRUCCIONES Y ADERTENCIAS GENERALES" & vbCrLf & vbCrLf
        msg += "Lo primero que sugerimos es correr la Reconstrucción de Totales en el menú de Mantenimiento." & vbCrLf
        msg += "Esta rutina recalcula y verifica los records exhaustivamente, asi evita que se vayan errores." & vbCrLf & vbCrLf
        msg += "Luego, es muy importante que confirme que sus planillas 941PR del año en curso, tengan las" & vbCrLf
        msg += "mismas cantidades que cuando se rindieron originalmente. Esto lo puede hacer comparando las planillas" & vbCrLf
        msg += "que tenga en papel, con las que muestre la pantalla para radicar 941PR." & vbCrLf & vbCrLf
        msg += "Ha pasado que el usuario corrige una cantidad posteriormente y no enmienda la planilla sometida" & vbCrLf
        msg += "originalmente y eso causa discrepancias en las W2s a someter, luego el IRS envia cartas de" & vbCrLf
        msg += "discrepancias y eso es otro problema." & vbCrLf & vbCrLf
        msg += "¡Las partidas deben ser iguales que originalmente!"
    End Sub
    ''' <summary>
    ''' Only wording; no zip code is checked here. The caller decides when a length other than 5 or
    ''' 9 calls for this notice.
    ''' </summary>
    Private Sub W2ZipIncompleto()
        msg = "El Zipcode tiene que ser o cinco caractares o 9 caracteres"
    End Sub
    ''' <summary>
    ''' FileToSave must already hold the saved path before this is called, because its current value
    ''' is appended as-is.
    ''' </summary>
    Private Sub W2ArcSalvadoA()
        msg = "Exportación terminada, su archivo se salvo a:" & vbCrLf & vbCrLf
        msg += FileToSave
    End Sub
    Public Sub ExcelNoExiste()
        msg = "No existe Excel instalado en esta máquina" & vbCrLf
        msg += "no se puede utilizar esta opción"
    End Sub
    Public Sub NoExcelThisYear()
        msg = "Este año la exportación a Excel no fue preparada por" & vbCrLf
        msg += "el Departamento de Hacienda por lo cual no ha sido" & vbCrLf
        msg += "incluida en este programa"
    End Sub
    Public Sub W2FileAbiertoEnExcel()
        msg = "El archivo para esta exportación a Excel está" & vbCrLf
        msg += "abierto en dicho programa. Ciérrelo primero" & vbCrLf
        msg += "si desea exportar nuevamente"
    End Sub
    ''' <summary>
    ''' Yes/no prompt with "No" on FirstButton and "Sí" on SecondButton. Replacing the file
    ''' therefore comes back as answer = 1.
    ''' </summary>
    Public Sub W2ExcelFileExiste()
        msg = "El archivo para exportación de este período" & vbCrLf
        msg += "ya existe en el folder, ¿Desea sustituir?" & vbCrLf & vbCrLf
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' ScratchText must already hold the destination folder, since it is appended verbatim.
    ''' FinExpRegular reads it the same way.
    ''' </summary>
    Public Sub FinExpExcel()
        msg = "La Exportación a Excel fue terminada.  El archivo" & vbCrLf & vbCrLf
        msg += "se encuentra en el siguiente folder:" & vbCrLf & vbCrLf
        msg += ScratchText
    End Sub
    Public Sub FinExpRegular()
        msg = "La Exportación procesada fue terminada. El archivo se encuentra en el siguiente folder:" & vbCrLf & vbCrLf
        msg += ScratchText
    End Sub
    Public Sub FaltaNumPatSch()
        msg = "Falta en número patronal asignado por el Departamento" & vbCrLf
        msg += "del Trabajo, division de choferes "
    End Sub
    Public Sub FinExpCancelar()
        msg = "Este proceso ha sido cancelado por el usuario"
    End Sub
    ''' <summary>
    ''' A press of FirstButton ("OK") gives 0, and a press of SecondButton ("Ordenar") gives 1. The
    ''' caller acts on 1.
    ''' </summary>
    Private Sub DemoNoInactivar()
        msg = "Esta es una versión limitada, para utilizar esta opción" & vbCrLf & vbCrLf
        msg += "se requiere que esta copia esté registrada. Usted puede" & vbCrLf
        msg += "obtener un registro al ordenar una versión completa al" & vbCrLf
        msg += "presionar el botón 'Ordenar' abajo, Ok para salir" & vbCrLf
        FirstButton.Text = "OK"
        SecondButton.Text = "Ordenar"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' Here the order is reversed from W2ExcelFileExiste: "Si" is FirstButton. Confirming the
    ''' deletion returns answer = 0.
    ''' </summary>
    Private Sub SegEliminarCsna()
        msg = "¿Está seguro de eliminar la contraseña?"
        FirstButton.Text = "Si"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' Same layout as SegEliminarCsna: answer = 0 confirms the cancellation, and 1 keeps the
    ''' routine running.
    ''' </summary>
    Private Sub EstaSegCancelarRec()
        msg = "¿Está seguro de Cancelar esta Rutina?"
        FirstButton.Text = "Si"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub ReconstruirFaltanTotales()
        msg = "Al verificar la data de la compañía, encontramos que falta" & vbCrLf
        msg += "la data de totales; sugerimos reconstruir la data en el" & vbCrLf
        msg += "menú de Mantenimiento"
    End Sub
    Private Sub NoUsarLinea11()
        msg = "Si entra cantidad en la línea 11, no puede radicar electrónico"
    End Sub
    Private Sub PTINrequiere8car()
        msg = "El PTin requiere 8 dígitos"
    End Sub
    Private Sub EfileReqPractitioner()
        msg = "No escogió Practitioner o Agent Method, en el dialogo de EFile en pantalla"
    End Sub
    Private Sub ReembolsoVer()
        msg = "¡Si hay reembolso, debe entrar número de ruta, número de cuenta" & vbCrLf
        msg += "e indicar Cheques o Ahorros en los encasillados provistos!"
    End Sub
    Private Sub SessionLimit()
        msg = "El servicio devolvió: Session limit reached." & vbCrLf & "¡Espere unos minutos y vuelva a intentar!"
    End Sub
    Private Sub ReconstruccionTerminada()
        msg = "La reconstrucción de la data ha sido terminada con éxito"
    End Sub
    Private Sub CondensacionTerminada()
        msg = "La condensación de la data ha sido terminada con éxito"
    End Sub
    Private Sub RecalculoTotalesTerminado()
        msg = "La verificación y reparación de las tablas de nóminas ha sido terminada con éxito"
    End Sub
    Private Sub ErrorLecturaPorc()
        msg = "En el proceso de leer los archivos a convertir, encontramos" & vbCrLf
        msg += "que en uno o varios porcientos hay errores que no se pueden" & vbCrLf
        msg += "corregir internamente; debe abrir el programa previo y editar" & vbCrLf
        msg += "la tabla de porcientos y luego tratar la conversion nuevamenete"
    End Sub
    Private Sub ReconsNoTerminada()
        msg = "¡La reconstrucción fue cancelada por el Usuario!"
    End Sub
    Private Sub CondensacionNoterminada()
        msg = "La condensación fue cancelada por el Usuario," & vbCrLf
        msg += "no se completaron los pasos necesarios, intente" & vbCrLf
        msg += "nuevamente"
    End Sub
    ''' <summary>
    ''' Uses "No"-first ordering, so answer = 1 means go ahead with the condensation. ScratchText
    ''' must already hold the backup folder shown to the user.
    ''' </summary>
    Private Sub ListoParaCondensar()
        msg = "¿Está seguro de continuar con la Condensación?" & vbCrLf & vbCrLf
        msg += "La data no puede ser recuperada luego de esta rutina, pero puede" & vbCrLf
        msg += "traer el archivo de backup del folder indicado previamente:" & vbCrLf & vbCrLf
        msg += ScratchText
        FirstButton.Text = "No"
        SecondButton.Text = "Sí"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub NoHayNominasParaRec()
        msg = "La reconstrucción no puede llevarse a cabo" & vbCrLf
        msg += "porque no hay nóminas en el sistema"
    End Sub
    Private Sub VerificacionTerminada()
        msg = "Todo Bien, verificación Terminada"
    End Sub
    Private Sub TieneEscTrim()
        msg = "No ha escogido el trimestre"
    End Sub
    Private Sub TieneEscForma()
        msg = "No ha escogido la forma"
    End Sub
    Private Sub FaltaInfoUnaLinea()
        msg = "Falta Información en una línea, debe" & vbCrLf
        msg += "entrar esa data o borrar el resto de" & vbCrLf
        msg += "la línea o Salir sin Salvar" & vbCrLf & vbCrLf
        msg += "Nota: El Número de cheque no requerido"
    End Sub
    Private Sub MalElMes()
        msg = "Hay un mes mal entrado, debe corregir esa línea"
    End Sub
    Private Sub PagosNoSalvados()
        msg = "Hubo algún problema y los datos no" & vbCrLf
        msg += "fueron salvados, intente otra vez"
    End Sub
    Private Sub PagosSalvados()
        msg = "Los pagos de esta pantalla han sido Salvados"
    End Sub
    ''' <summary>
    ''' The only three-way prompt. The results are 0 Cancelar, 1 Borrar (blank the line), and 2
    ''' Mover (delete the line and shift the rest up).
    ''' </summary>
    Private Sub MoveOrDelete()
        msg = "¿Borrar esta línea y dejarla en blanco o borrar" & vbCrLf & vbCrLf
        msg += "esta línea y mover las otras hacia arriba?"
        FirstButton.Text = "Cancelar"
        SecondButton.Text = "Borrar"
        ThirdButton.Text = "Mover"
        FirstButton.Visible = True
        SecondButton.Visible = True
        ThirdButton.Visible = True
    End Sub
    ''' <summary>
    ''' "Sí" is first, so answer = 0 confirms deleting the payments.
    ''' </summary>
    Private Sub SeguroBorrarPagos()
        msg = "¿Está seguro de borrar los pagos de esta pantalla?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' ContextText supplies the bank name, placed right after the colon. Answer 0 means add it, and
    ''' 1 means leave the list unchanged.
    ''' </summary>
    Private Sub NoExisteNombreBankList()
        msg = "El nombre :" & ContextText & vbCrLf
        msg += "no existe en la lista de bancos" & vbCrLf & vbCrLf
        msg += "¿Lo añado?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' Answer 0 means leave without saving, and 1 means stay on the screen. HuboCambiosPorc,
    ''' SeguroBorrarFila and ConvertToFileExist follow the same 0 = Sí rule.
    ''' </summary>
    Private Sub hizocambiosPagos()
        msg = "Hizo cambios en esta pantalla" & vbCrLf
        msg += "¿Continuar sin Salvar?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub HuboCambiosPorc()
        msg = "Hubo cambios en algunas o todas las cantidades de estos" & vbCrLf & vbCrLf
        msg += "porcientos, ¿Está seguro de salir sin salvar?" & vbCrLf
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub SeguroBorrarFila()
        msg = "¿Desea eliminar la línea escogida?"
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    ''' <summary>
    ''' Used between printed pages. Answer 0 means the paper is loaded and printing goes on; 1 means
    ''' stop.
    ''' </summary>
    Private Sub ProximaPagina()
        msg = "Inserte el Papel para la Próxima Página," & vbCrLf
        msg += "o presione Cancelar para Salir"
        FirstButton.Text = "OK"
        SecondButton.Text = "Cancelar"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub TempHold()
        msg = "Esta opción puede resultar en cambios a su data previa; estamos" & vbCrLf
        msg += "reprogramándola para que no suceda eso, rogamos su indulgencia"
    End Sub
    Private Sub EscojaMesComienzoFinal()
        msg = "Por favor, escoja el mes de comienzo y el mes de terminación"
    End Sub
    Private Sub ConvertToFileExist()
        msg = "El archivo a crear ya existe en el folder de las compañías" & vbCrLf & vbCrLf
        msg += "¿Está seguro de sustituirlo?" & vbCrLf
        FirstButton.Text = "Sí"
        SecondButton.Text = "No"
        FirstButton.Visible = True
        SecondButton.Visible = True
    End Sub
    Private Sub FileInUse()
        msg = "El archivo a crear está en uso, intente luego"
    End Sub
    ''' <summary>
    ''' valor15 must hold the backup file's name. The text tells the user to rename it to the .NMD
    ''' extension to recover it.
    ''' </summary>
    Private Sub FileNewNameConv()
        msg = "El archivo se va a sustituir, pero hemos creado un backup" & vbCrLf
        msg += "del ese archivo; si desea rescatarlo sólo cambie la extensión" & vbCrLf
        msg += "a .NMD.  El nombre del archivo es:" & vbCrLf & vbCrLf
        msg += valor15
    End Sub
    Private Sub FaltaDirOEmail()
        msg = "¡Para evitar problemas futuros, por favor, acceda en el menú, la opción" & vbCrLf
        msg += "Agregar/Editar Compañías y entre la dirección física y el Email!" & vbCrLf
    End Sub
    ''' <summary>
    ''' Every button handler records its index in answer, then closes and disposes the form (closed
    ''' first, so the modal loop ends and gives the other forms back). The caller learns the choice
    ''' from answer, not from DialogResult.
    ''' </summary>
    Private Sub bt0_Click(sender As System.Object, e As System.EventArgs) Handles FirstButton.Click
        answer = 0
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' A non-blank tbEmail turns this button into a submit: the trimmed text goes to EmailEntered,
    ''' the dialog result becomes OK, and answer is left unchanged. Text made only of spaces counts
    ''' as blank, so the button falls back to answer = 1.
    ''' </summary>
    Private Sub bt1_Click(sender As System.Object, e As System.EventArgs) Handles SecondButton.Click
        If tbEmail.Text.Trim() <> "" Then
            EmailEntered = tbEmail.Text.Trim()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            answer = 1
            Me.Close() : Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Returns 2. So far only MoveOrDelete gives this a meaning ("Mover").
    ''' </summary>
    Private Sub bt2_Click(sender As System.Object, e As System.EventArgs) Handles ThirdButton.Click
        answer = 2
        Me.Close() : Me.Dispose()
    End Sub

    ''' <summary>
    ''' Extends the same numbering to a fourth button. Nothing in this class captions bt3 or bt4, so
    ''' their meaning belongs to whoever sets them up.
    ''' </summary>
    Private Sub bt3_Click(sender As System.Object, e As System.EventArgs) Handles bt3.Click
        answer = 3
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub bt4_Click(sender As System.Object, e As System.EventArgs) Handles ReleaseButton.Click
        answer = 4
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' Process.Start with a web address opens it in the default browser. The dialog is then
    ''' disposed, so following the link ends the dialog without changing answer.
    ''' </summary>
    Private Sub LinkLabel1_Click(sender As Object, e As EventArgs)
        Dim prog As System.Diagnostics.Process
        prog = System.Diagnostics.Process.Start("http://www.vendor.example/DownloadDirEsp/FoxitReader83_enu_Setup_Prom.exe")
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the updates page in the default browser and closes the dialog. As with the other
    ''' links, answer keeps its earlier value.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim prog As System.Diagnostics.Process
        prog = System.Diagnostics.Process.Start("http://www.vendor.example/actualizaciones/")
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the products page and then disposes the form, so the order link counts as dismissing
    ''' the dialog.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim prog As System.Diagnostics.Process
        prog = System.Diagnostics.Process.Start("http://www.vendor.example/productos")
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the login page of the public Social Security service in the browser and then closes
    ''' the dialog.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim prog As System.Diagnostics.Process
        prog = System.Diagnostics.Process.Start("https://secure.ssa.gov/acu/LoginWeb/")
        Me.Close() : Me.Dispose()
    End Sub
    ''' <summary>
    ''' The valx code picks which company-data flag to set: 110 sets MostScrVerLim and 122 sets
    ''' MostNoMasHoy. Any other value makes the click do nothing. The flag is always set to True
    ''' whatever the box now shows, so a later click never clears it. The company data is saved at
    ''' once through CompdataXmlSaveNormal.
    ''' </summary>
    Private Sub ck1_Click(sender As Object, e As EventArgs) Handles SkipTodayCheckBox.Click
        If valx = 110 Then
            Compdata.MostScrVerLim = True
            CompdataXmlSaveNormal()
        ElseIf valx = 122 Then
            Compdata.MostNoMasHoy = True
            CompdataXmlSaveNormal()
        End If
    End Sub

    ''' <summary>
    ''' The lookup through Properties.Item returns Nothing when NMAviso is not defined, so the write
    ''' is skipped rather than raising a not-found error from the settings indexer. Unlike ck1, this
    ''' handler copies the real checked state, so it can be turned back off. Save persists it to the
    ''' user settings file.
    ''' </summary>
    Private Sub ck2_Click(sender As Object, e As EventArgs) Handles ConversionCheckBox.Click
        If My.Settings.Properties.Item("NMAviso") IsNot Nothing Then
            My.Settings.Item("NMAviso") = ConversionCheckBox.Checked
            My.Settings.Save()
        End If
    End Sub
End Class
