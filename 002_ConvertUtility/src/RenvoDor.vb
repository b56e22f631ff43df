Imports Infragistics.Win.Misc

''' <summary>
''' Shows a modal message dialog in place of MsgBox and reports the pressed button as a
''' MsgBoxResult. Each shared entry point builds a fresh form, calls Preparar to set the title, wrap
''' the message and choose the buttons, shows it modally and reads Respuesta before the Using block
''' disposes the form. Preparar relies on EquilibrarMensaje, which measures candidate lines through
''' MedirTexto, and on AgregarBoton, which stores each button's result in its Tag. Botones_Click
''' copies that Tag into Respuesta, so any close that skips the buttons returns the default that
''' Preparar chose.
''' </summary>
Public Class RenvoDor

    ''' <summary>
    ''' Answer handed back to the caller; only Preparar and Botones_Click write it.
    ''' </summary>
    Private Respuesta As MsgBoxResult = MsgBoxResult.Cancel

    ''' <summary>
    ''' Sustituto de MsgBox. Acepta MsgBoxStyle y devuelve MsgBoxResult
    ''' (compatibilidad con el código existente del proyecto).
    ''' </summary>
    Public Shared Function Show(mensaje As String,
                                Optional estilo As MsgBoxStyle = MsgBoxStyle.OkOnly,
                                Optional titulo As String = "Atención") As MsgBoxResult

        Using dialogo As New RenvoDor()
            dialogo.Preparar(mensaje, estilo, titulo)
            dialogo.ShowDialog()
            ' ShowDialog only hides a modal form, so Respuesta is still readable here, and Dispose
            ' runs after the return value has been taken.
            Return dialogo.Respuesta
        End Using

    End Function

    ''' <summary>
    ''' Igual que Show pero con el formulario que invoca como propietario (owner).
    ''' </summary>
    Public Shared Function ShowOwned(owner As IWin32Window,
                                     mensaje As String,
                                     Optional estilo As MsgBoxStyle = MsgBoxStyle.OkOnly,
                                     Optional titulo As String = "Atención") As MsgBoxResult

        Using dialogo As New RenvoDor()
            dialogo.Preparar(mensaje, estilo, titulo)
            ' Same flow as Show; the owner only changes which window the dialog is modal to.
            dialogo.ShowDialog(owner)
            Return dialogo.Respuesta
        End Using

    End Function

    ''' <summary>
    ''' Muestra el diálogo con los dos primeros botones personalizados (texto1, texto2)
    ''' y un tercer botón "Cancelar". La respuesta devuelta refleja el botón pulsado
    ''' (vbYes, vbNo o vbCancel). Utiliza la misma maquetación automática que Show.
    ''' </summary>
    Public Shared Function ShowPersonalizado(mensaje As String, titulo As String, texto1 As String, texto2 As String) As MsgBoxResult

        Using dialogo As New RenvoDor()
            ' DefaultButton3 makes Enter press the third button, which is "Cancelar".
            dialogo.Preparar(mensaje, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, titulo)
            ' The captions are replaced after Preparar, so the Tag results stay Yes and No, and
            ' the Cancel key choice that Preparar made from the original texts is unchanged.
            dialogo.PrimaryButton.Text = texto1
            dialogo.SecondaryButton.Text = texto2
            dialogo.ShowDialog()
            Return dialogo.Respuesta
        End Using

    End Function

    Private Sub Preparar(mensaje As String, estilo As MsgBoxStyle, titulo As String)
        Me.Text = titulo
        lblTitulo.Text = "MENSAJE IMPORTANTE"

        ' Wrapping uses the label's current width and font, so both must be final before this
        ' call.
        lbMsg.Text = EquilibrarMensaje(mensaje)
        lbMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter

        ' Oculta los tres botones del diseñador: solo mostraremos los activos.
        PrimaryButton.Visible = False
        SecondaryButton.Visible = False
        TertiaryButton.Visible = False

        ' Buttons are collected in display order, and each index sets position, tab order and
        ' which button DefaultButton2 or DefaultButton3 selects.
        Dim activos As New List(Of UltraButton)

        ' Cada botón guarda en Tag la constante MsgBoxResult que devuelve
        ' (vbYes, vbNo, vbOK, vbCancel, vbAbort, vbRetry, vbIgnore).
        Select Case (estilo And &HF)
            ' Only the low four bits choose the button set, and any value not listed, including
            ' OkOnly, gets a single OK button.
            Case MsgBoxStyle.OkCancel
                AgregarBoton(PrimaryButton, "OK", MsgBoxResult.Ok, activos)
                AgregarBoton(SecondaryButton, "Cancelar", MsgBoxResult.Cancel, activos)
            Case MsgBoxStyle.AbortRetryIgnore
                AgregarBoton(PrimaryButton, "Abortar", MsgBoxResult.Abort, activos)
                AgregarBoton(SecondaryButton, "Reintentar", MsgBoxResult.Retry, activos)
                AgregarBoton(TertiaryButton, "Ignorar", MsgBoxResult.Ignore, activos)
            Case MsgBoxStyle.YesNoCancel
                AgregarBoton(PrimaryButton, "Sí", MsgBoxResult.Yes, activos)
                AgregarBoton(SecondaryButton, "No", MsgBoxResult.No, activos)
                AgregarBoton(TertiaryButton, "Cancelar", MsgBoxResult.Cancel, activos)
            Case MsgBoxStyle.YesNo
                AgregarBoton(PrimaryButton, "Sí", MsgBoxResult.Yes, activos)
                AgregarBoton(SecondaryButton, "No", MsgBoxResult.No, activos)
            Case MsgBoxStyle.RetryCancel
                AgregarBoton(PrimaryButton, "Reintentar", MsgBoxResult.Retry, activos)
                AgregarBoton(SecondaryButton, "Cancelar", MsgBoxResult.Cancel, activos)
            Case Else
                AgregarBoton(PrimaryButton, "OK", MsgBoxResult.Ok, activos)
        End Select

        ' This is the answer when the form closes without a button click: Ok for a single button,
        ' No for YesNo, Cancel for every other set.
        Respuesta = If(activos.Count = 1, MsgBoxResult.Ok, MsgBoxResult.Cancel)
        If (estilo And &HF) = MsgBoxStyle.YesNo Then Respuesta = MsgBoxResult.No

        ' Centrar la botonera en línea en la base de la ventana.
        Dim hueco As Integer = 15
        Dim anchoBoton As Integer = PrimaryButton.Width
        ' Example: two 86-pixel buttons with a 15-pixel gap span 187 pixels, so at an 831-pixel
        ' client width the row starts at (831-187)\2 = 322 and the buttons sit at 322 and 423.
        Dim inicio As Integer = (Me.ClientSize.Width - (activos.Count * anchoBoton + (activos.Count - 1) * hueco)) \ 2
        For i As Integer = 0 To activos.Count - 1
            activos(i).Left = inicio + i * (anchoBoton + hueco)
            activos(i).Top = PrimaryButton.Top
            activos(i).TabIndex = i
        Next

        Me.AcceptButton = PrimaryButton
        Me.CancelButton = Nothing
        For Each b As UltraButton In activos
            ' The loop keeps the last match, so YesNoCancel ends with the "Cancelar" button as
            ' CancelButton rather than "No".
            If b.Text = "Cancelar" OrElse b.Text = "No" Then
                Me.CancelButton = b
            End If
        Next

        ' Botón por defecto MsgBox (vbDefaultButton1/2/3): indica qué botón
        ' actúa al pulsar Intro.
        Select Case (CInt(estilo) And &H300)
            ' Only bits &H300 pick the default button, and a request beyond the active count
            ' leaves PrimaryButton as AcceptButton.
            Case MsgBoxStyle.DefaultButton2
                If activos.Count >= 2 Then Me.AcceptButton = activos(1)
            Case MsgBoxStyle.DefaultButton3
                If activos.Count >= 3 Then Me.AcceptButton = activos(2)
        End Select

    End Sub

    ''' <summary>
    ''' Mide el ancho real de un texto con las fuentes de Windows Forms (TextRenderer),
    ''' coherente con la forma en que pinta el diálogo.
    ''' </summary>
    Private Function MedirTexto(texto As String) As Integer
        ' The unbounded size and SingleLine flag keep the measurement on one line, and lbMsg.Font
        ' matches what the label paints.
        Return TextRenderer.MeasureText(texto, lbMsg.Font, New Size(Integer.MaxValue, Integer.MaxValue), TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding).Width
    End Function

    ''' <summary>
    ''' Devuelve el mensaje con saltos de línea de modo que cada línea quepa en el ancho
    ''' de la etiqueta, equilibrando la longitud de las líneas consecutivas de cada párrafo.
    ''' </summary>
    Private Function EquilibrarMensaje(mensaje As String) As String

        ' With the 797-pixel label, lines may reach 777 pixels, and 80 is the floor for a very
        ' narrow label.
        Dim anchoMax As Integer = Math.Max(80, lbMsg.ClientSize.Width - 20)
        Dim lineas As New List(Of String)()

        ' CRLF and lone CR both become LF, so every paragraph splits on one character, and a
        ' Nothing message throws here.
        For Each parrafo As String In mensaje.Replace(ControlChars.CrLf, ControlChars.Lf).Replace(ControlChars.Cr, ControlChars.Lf).Split(ControlChars.Lf)
            Dim palabras() As String = parrafo.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' A blank paragraph keeps its empty line, so the caller's vertical spacing survives.
            If palabras.Length = 0 Then
                lineas.Add("")
            Else
                Dim actual As New List(Of String)()
                Dim linea As String = ""
                For Each palabra As String In palabras
                    Dim cand As String = If(linea = "", palabra, linea & " " & palabra)
                    ' A word wider than anchoMax on an empty line is still placed and forms an
                    ' overlong line of its own.
                    If linea <> "" AndAlso MedirTexto(cand) > anchoMax Then
                        actual.Add(linea)
                        linea = palabra
                    Else
                        linea = cand
                    End If
                Next
                If linea <> "" Then actual.Add(linea)

                ' Pasa la última palabra de cada línea a la siguiente mientras quepa
                ' y mejore el equilibrio entre ambas.
                Dim i As Integer = actual.Count - 2
                ' Walks from the second-to-last line upward, and Continue Do retries the same pair
                ' without decrementing, so several words can move down before the loop moves on.
                Do While i >= 0
                    Dim corte As Integer = actual(i).LastIndexOf(" "c)
                    If corte >= 0 Then
                        Dim ultimaPalabra As String = actual(i).Substring(corte + 1)
                        Dim lineaRecortada As String = actual(i).Substring(0, corte)
                        Dim lineaSiguiente As String = ultimaPalabra & " " & actual(i + 1)
                        If MedirTexto(lineaSiguiente) <= anchoMax Then
                            ' Example: at widths 700 and 100, moving a word of about 60 pixels
                            ' gives roughly 636 and 165, and since 471 is below 600 the move is
                            ' kept.
                            Dim distanciaActual As Integer = Math.Abs(MedirTexto(actual(i)) - MedirTexto(actual(i + 1)))
                            Dim distanciaPropuesta As Integer = Math.Abs(MedirTexto(lineaRecortada) - MedirTexto(lineaSiguiente))
                            ' Requiring a strictly smaller difference stops the loop from swapping
                            ' words back and forth on a tie.
                            If distanciaPropuesta < distanciaActual Then
                                actual(i) = lineaRecortada
                                actual(i + 1) = lineaSiguiente
                                Continue Do
                            End If
                        End If
                    End If
                    i -= 1
                Loop

                lineas.AddRange(actual)
            End If
        Next

        ' Paragraph lines and blank lines are joined with CRLF in their original order.
        Return String.Join(ControlChars.CrLf, lineas)
    End Function

    Private Sub AgregarBoton(boton As UltraButton, texto As String, resultado As MsgBoxResult, activos As List(Of UltraButton))
        boton.Text = texto
        ' Botones_Click unboxes this Tag, so every visible button must be set up through this
        ' method.
        boton.Tag = resultado
        boton.Visible = True
        activos.Add(boton)
    End Sub

    Private Sub Botones_Click(sender As Object, e As EventArgs) Handles PrimaryButton.Click, SecondaryButton.Click, TertiaryButton.Click
        Respuesta = DirectCast(DirectCast(sender, UltraButton).Tag, MsgBoxResult)
        ' Setting DialogResult already ends the modal loop, and callers read Respuesta rather than
        ' this value.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
