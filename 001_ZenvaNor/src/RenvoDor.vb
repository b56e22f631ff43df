Imports Infragistics.Win.Misc

Public Class RenvoDor

#Region "Interfaz"

    ''' <summary>
    ''' Muestra un mensaje con apariencia estándar de la aplicación.
    ''' </summary>
    Public Shared Function Show(mensaje As String,
                                Optional estilo As MsgBoxStyle = MsgBoxStyle.OkOnly,
                                Optional titulo As String = "Atención") As MsgBoxResult
        ' Using disposes the form only after Respuesta is read; a modal form closed by the user is
        ' hidden rather than disposed, so its fields are still readable after ShowDialog returns.
        Using frm As New RenvoDor()
            frm.Preparar(mensaje, estilo, titulo)
            frm.ShowDialog()
            Return frm.Respuesta
        End Using
    End Function

    ''' <summary>
    ''' Muestra el mensaje centrado sobre la ventana dueña.
    ''' </summary>
    Public Shared Function ShowOwned(owner As IWin32Window, mensaje As String,
                                     Optional estilo As MsgBoxStyle = MsgBoxStyle.OkOnly,
                                     Optional titulo As String = "Atención") As MsgBoxResult
        Using frm As New RenvoDor()
            frm.Preparar(mensaje, estilo, titulo)
            ' Passing the owner makes the dialog modal to that window; the result is read from
            ' Respuesta exactly as in Show.
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog(owner)
            Return frm.Respuesta
        End Using
    End Function

    ''' <summary>
    ''' Muestra un mensaje con textos personalizados en el primer y segundo botón.
    ''' </summary>
    Public Shared Function ShowPersonalizado(mensaje As String,
                                             titulo As String,
                                             texto1 As String,
                                             texto2 As String) As MsgBoxResult
        Using frm As New RenvoDor()
            ' OkCancel Or AbortRetryIgnore gives 3 in the low nibble, the YesNoCancel case: three
            ' buttons tagged Yes, No and Cancel. DefaultButton3 makes the third button (still
            ' "Cancelar") the Enter button, so ShowPersonalizado returns Yes for texto1, No for
            ' texto2 and Cancel otherwise.
            frm.Preparar(mensaje, MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.DefaultButton3, titulo)
            frm.bt0.Text = texto1
            frm.bt1.Text = texto2
            frm.ShowDialog()
            Return frm.Respuesta
        End Using
    End Function

#End Region

#Region "Construcción"

    Private Sub Preparar(mensaje As String, estilo As MsgBoxStyle, titulo As String)
        ' The caption gets titulo, while lblTitulo always shows the same fixed heading.
        Me.Text = titulo
        lblTitulo.Text = "MENSAJE IMPORTANTE"
        lbMsg.Text = EquilibrarMensaje(mensaje)
        lbMsg.TextAlign = ContentAlignment.MiddleCenter

        ' Every button starts hidden so that only those passed to AgregarBoton appear.
        bt0.Visible = False
        bt1.Visible = False
        bt2.Visible = False

        Dim activos As New List(Of UltraButton)()

        ' The low four bits select the button set; 0 and any value above 5 fall to a single OK
        ' button.
        Select Case (estilo And &HF)
            Case 1
                AgregarBoton(bt0, "OK", MsgBoxResult.Ok, activos)
                AgregarBoton(bt1, "Cancelar", MsgBoxResult.Cancel, activos)
            Case 2
                AgregarBoton(bt0, "Abortar", MsgBoxResult.Abort, activos)
                AgregarBoton(bt1, "Reintentar", MsgBoxResult.Retry, activos)
                AgregarBoton(bt2, "Ignorar", MsgBoxResult.Ignore, activos)
            Case 3
                AgregarBoton(bt0, "Sí", MsgBoxResult.Yes, activos)
                AgregarBoton(bt1, "No", MsgBoxResult.No, activos)
                AgregarBoton(bt2, "Cancelar", MsgBoxResult.Cancel, activos)
            Case 4
                AgregarBoton(bt0, "Sí", MsgBoxResult.Yes, activos)
                AgregarBoton(bt1, "No", MsgBoxResult.No, activos)
            Case 5
                AgregarBoton(bt0, "Reintentar", MsgBoxResult.Retry, activos)
                AgregarBoton(bt1, "Cancelar", MsgBoxResult.Cancel, activos)
            Case Else
                AgregarBoton(bt0, "OK", MsgBoxResult.Ok, activos)
        End Select

        ' This is the answer returned when the form closes without a button click: Ok for a lone
        ' button, No for YesNo, Cancel for everything else.
        Respuesta = If(activos.Count = 1, MsgBoxResult.Ok, MsgBoxResult.Cancel)
        If (estilo And &HF) = MsgBoxStyle.YesNo Then Respuesta = MsgBoxResult.No

        ' Distribuir los botones centrados horizontalmente a la altura del primer botón.
        Dim margen As Integer = 15
        Dim anchoBoton As Integer = bt0.Width
        ' For 3 buttons on the designer's 831-pixel client width: (831 - (3*86 + 2*15)) \ 2 = 271,
        ' so the buttons start at 271, 372 and 473.
        Dim inicio As Integer = (ClientSize.Width - (activos.Count * anchoBoton + (activos.Count - 1) * margen)) \ 2

        For i As Integer = 0 To activos.Count - 1
            activos(i).Left = inicio + i * (anchoBoton + margen)
            ' Every button shares bt0's Top; otherwise bt2 would sit one pixel lower.
            activos(i).Top = bt0.Top
            activos(i).TabIndex = i
        Next

        AcceptButton = bt0
        CancelButton = Nothing

        For Each b In activos
            ' Matching is on the text at this moment, and a later match wins, so in YesNoCancel
            ' "Cancelar" replaces "No". Texts that ShowPersonalizado assigns afterwards do not
            ' change this choice.
            If b.Text = "Cancelar" OrElse b.Text = "No" Then CancelButton = b
        Next

        ' DefaultButton2 is &H100 and DefaultButton3 is &H200. If the requested button does not
        ' exist, bt0 stays the Enter button.
        Select Case (estilo And &H300)
            Case MsgBoxStyle.DefaultButton2
                If activos.Count >= 2 Then AcceptButton = activos(1)
            Case MsgBoxStyle.DefaultButton3
                If activos.Count >= 3 Then AcceptButton = activos(2)
        End Select
    End Sub

    Private Function MedirTexto(texto As String) As Integer
        ' The unbounded size together with SingleLine measures the full width of one line in
        ' pixels, using the label's own font.
        Return TextRenderer.MeasureText(texto, lbMsg.Font, New Size(Integer.MaxValue, Integer.MaxValue), TextFormatFlags.SingleLine Or TextFormatFlags.NoPadding).Width
    End Function

    ''' <summary>
    ''' Redistribuye las palabras entre líneas para que la anchura sea visualmente pareja.
    ''' Primero acomoda el texto respetando el ancho disponible y luego, desde la penúltima
    ''' línea hacia arriba, pasa palabras a la línea siguiente mientras se reduzca la diferencia de anchura.
    ''' </summary>
    Private Function EquilibrarMensaje(mensaje As String) As String
        ' With the designer's 797-pixel label this gives 777; the floor of 80 guards against a
        ' very narrow label.
        Dim anchoUtil As Integer = Math.Max(80, lbMsg.ClientSize.Width - 20)
        Dim lineas As New List(Of String)()

        ' CR LF and lone CR are first turned into LF, so every explicit line break in the message
        ' becomes its own paragraph.
        For Each parrafo In mensaje.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
            Dim palabras = parrafo.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            ' An empty or all-space paragraph is kept as a blank line.
            If palabras.Length = 0 Then
                lineas.Add("")
                Continue For
            End If

            Dim actual As New List(Of String)()
            Dim lineaTexto As String = ""

            For Each palabra In palabras
                Dim candidato As String = If(lineaTexto = "", palabra, lineaTexto & " " & palabra)
                ' This is a greedy fill. The first word of a line is always accepted, so a word
                ' wider than anchoUtil ends up alone on its own line.
                If lineaTexto <> "" AndAlso MedirTexto(candidato) > anchoUtil Then
                    actual.Add(lineaTexto)
                    lineaTexto = palabra
                Else
                    lineaTexto = candidato
                End If
            Next

            If lineaTexto <> "" Then actual.Add(lineaTexto)

            ' Each adjacent pair of lines is balanced once, from the bottom up, by moving the last
            ' word of line i to the front of line i+1.
            For i As Integer = actual.Count - 2 To 0 Step -1
                Do
                    Dim corte As Integer = actual(i).LastIndexOf(" "c)
                    ' A one-word line has nothing to give away.
                    If corte < 0 Then Exit Do

                    Dim palabra As String = actual(i).Substring(corte + 1)
                    Dim textoExtraido As String = actual(i).Substring(0, corte)
                    Dim primeraMover As String = palabra & " " & actual(i + 1)

                    ' The move is refused if it would push the lower line past the usable width.
                    If MedirTexto(primeraMover) > anchoUtil Then Exit Do

                    Dim distanciaActual As Integer = Math.Abs(MedirTexto(actual(i)) - MedirTexto(actual(i + 1)))
                    Dim distanciaPropuesta As Integer = Math.Abs(MedirTexto(textoExtraido) - MedirTexto(primeraMover))

                    ' The move is made only if the width gap strictly shrinks, e.g. 770/100
                    ' becomes 710/165. Each move removes a word from line i, so the loop always
                    ' ends.
                    If distanciaPropuesta < distanciaActual Then
                        actual(i) = textoExtraido
                        actual(i + 1) = primeraMover
                    Else
                        Exit Do
                    End If
                Loop
            Next

            lineas.AddRange(actual)
        Next

        ' Because lbMsg is MiddleCenter, every joined line is centred on its own.
        Return String.Join(vbCrLf, lineas)
    End Function

    Private Sub AgregarBoton(boton As UltraButton, texto As String, resultado As MsgBoxResult, activos As List(Of UltraButton))
        boton.Text = texto
        ' Botones_Click reads this tag back as the answer.
        boton.Tag = resultado
        boton.Visible = True
        activos.Add(boton)
    End Sub

    Private Sub Botones_Click(sender As Object, e As EventArgs) Handles bt0.Click, bt1.Click, bt2.Click
        Respuesta = DirectCast(CType(sender, UltraButton).Tag, MsgBoxResult)
        ' Callers ignore ShowDialog's return value and use Respuesta instead.
        DialogResult = DialogResult.OK
        Close()
    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Preparar always overwrites this value, based on the button set.
    ''' </summary>
    Private Respuesta As MsgBoxResult = MsgBoxResult.Cancel

#End Region

End Class
