Imports System.Text.RegularExpressions

Partial Public Class EditarTablaVacEnf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the reference boxes (tbVacF*, tbEnfF*) from a key=value text file. It collects VAC1 to
    ''' VAC4 and ENF1, checks that each one is present and starts with "&lt;", then decodes each one
    ''' into six boxes. Variables.answer ends as 0 on success or 255 after any failure, and the
    ''' message is shown to the user.
    ''' </summary>
    Private Sub CargarTablaEstandar()
        Variables.answer = 0
        ' FlagStart stays True while boxes are filled so ValidarNumero neither filters the text
        ' nor sets Flage; the Finally block resets it even when loading fails partway.
        Variables.FlagStart = True

        Dim standardPath As String = IO.Path.Combine(My.Settings.ZenvorioPath("Aim.nmbo\AimDefTable"), "AimEstandarVacEnf.nbo")
        Dim vac1 As String = ""
        Dim vac2 As String = ""
        Dim vac3 As String = ""
        Dim vac4 As String = ""
        Dim enf1 As String = ""

        Try
            If Not IO.File.Exists(standardPath) Then
                Throw New IO.FileNotFoundException("No se encontró el archivo estándar de vacaciones y enfermedad.", standardPath)
            End If

            ' Blank lines and "#" lines are skipped. The key is the text before the first "=",
            ' upper-cased, so "vac1 = <d...>" matches VAC1. The value is everything after that
            ' first "=", trimmed. Unknown keys are ignored, and a repeated key overwrites the
            ' earlier value.
            For Each rawLine As String In IO.File.ReadAllLines(standardPath)
                Dim line As String = rawLine.Trim()
                If line = "" OrElse line.StartsWith("#") Then Continue For

                Dim separatorIndex As Integer = line.IndexOf("="c)
                ' IndexOf returns -1 when there is no "=" and 0 when the line starts with "=";
                ' both are skipped, so every accepted key has at least one character.
                If separatorIndex <= 0 Then Continue For

                Dim key As String = line.Substring(0, separatorIndex).Trim().ToUpperInvariant()
                Dim valorFormula As String = line.Substring(separatorIndex + 1).Trim()

                Select Case key
                    Case "VAC1"
                        vac1 = valorFormula
                    Case "VAC2"
                        vac2 = valorFormula
                    Case "VAC3"
                        vac3 = valorFormula
                    Case "VAC4"
                        vac4 = valorFormula
                    Case "ENF1"
                        enf1 = valorFormula
                End Select
            Next

            ' An empty value counts as missing, so a line like "VAC2=" fails here just as an
            ' absent key does.
            If vac1 = "" OrElse vac2 = "" OrElse vac3 = "" OrElse vac4 = "" Then
                Throw New IO.InvalidDataException("El archivo no contiene las cuatro fórmulas estándar de vacaciones.")
            End If

            If enf1 = "" Then
                Throw New IO.InvalidDataException("El archivo no contiene la fórmula estándar de enfermedad.")
            End If

            ' Only the leading "<" is checked here; any exception thrown while decoding below
            ' falls into the same Catch, which stops filling the remaining boxes.
            Dim standardFormulas() As String = {vac1, vac2, vac3, vac4, enf1}
            For Each formula As String In standardFormulas
                If Not formula.StartsWith("<") Then
                    Throw New IO.InvalidDataException("El archivo contiene una fórmula inválida.")
                End If
            Next

            ' Each decoded record fills one column in a fixed order: days, minimum hours, maximum
            ' hours, months from, months to, maximum balance. Suffixes A to D are the vacation
            ' formulas and E is the sick-leave formula.
            Dim decoded As Vac_Enf_Bono_Mat.VacEnfData = Vac_Enf_Bono_Mat.DecifrarVacyEnf(vac1)
            tbVacF1A.Text = decoded.Dias
            tbVacF2A.Text = decoded.TrabMin
            tbVacF3A.Text = decoded.TrabMax
            tbVacF4A.Text = decoded.EmpMin
            tbVacF5A.Text = decoded.EmpMax
            tbVacF6A.Text = decoded.AcumMax

            decoded = Vac_Enf_Bono_Mat.DecifrarVacyEnf(vac2)
            tbVacF1B.Text = decoded.Dias
            tbVacF2B.Text = decoded.TrabMin
            tbVacF3B.Text = decoded.TrabMax
            tbVacF4B.Text = decoded.EmpMin
            tbVacF5B.Text = decoded.EmpMax
            tbVacF6B.Text = decoded.AcumMax

            decoded = Vac_Enf_Bono_Mat.DecifrarVacyEnf(vac3)
            tbVacF1C.Text = decoded.Dias
            tbVacF2C.Text = decoded.TrabMin
            tbVacF3C.Text = decoded.TrabMax
            tbVacF4C.Text = decoded.EmpMin
            tbVacF5C.Text = decoded.EmpMax
            tbVacF6C.Text = decoded.AcumMax

            decoded = Vac_Enf_Bono_Mat.DecifrarVacyEnf(vac4)
            tbVacF1D.Text = decoded.Dias
            tbVacF2D.Text = decoded.TrabMin
            tbVacF3D.Text = decoded.TrabMax
            tbVacF4D.Text = decoded.EmpMin
            tbVacF5D.Text = decoded.EmpMax
            tbVacF6D.Text = decoded.AcumMax

            decoded = Vac_Enf_Bono_Mat.DecifrarVacyEnf(enf1)
            tbEnfF1E.Text = decoded.Dias
            tbEnfF2E.Text = decoded.TrabMin
            tbEnfF3E.Text = decoded.TrabMax
            tbEnfF4E.Text = decoded.EmpMin
            tbEnfF5E.Text = decoded.EmpMax
            tbEnfF6E.Text = decoded.AcumMax
        Catch ex As Exception
            ' Only ex.Message is shown, so the file path carried by FileNotFoundException does not
            ' appear in the dialog.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        Finally
            Variables.FlagStart = False
        End Try
    End Sub
    ''' <summary>
    ''' Loads the eight stored formula strings from Variables.eForVac1..4 and eForEnf1..4 into the
    ''' editable rows. The rows are blanked first, and an empty string leaves its row blank. Rows
    ''' are decoded in order, so if one fails, that row and every later row stay empty, and answer
    ''' becomes 255.
    ''' </summary>
    Private Sub DecifrarVacyEnf()
        Variables.answer = 0
        Variables.FlagStart = True
        Try
            ' CleanScr runs while FlagStart is True, so clearing the boxes does not mark the
            ' screen as edited.
            CleanScr()
            Dim sd As Vac_Enf_Bono_Mat.VacEnfData
            If Variables.eForVac1 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForVac1)
                tbVac1A.Text = sd.Dias
                tbVac2A.Text = sd.TrabMin
                tbVac3A.Text = sd.TrabMax
                tbVac4A.Text = sd.EmpMin
                tbVac5A.Text = sd.EmpMax
                tbVac6A.Text = sd.AcumMax
            End If
            If Variables.eForVac2 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForVac2)
                tbVac1B.Text = sd.Dias
                tbVac2B.Text = sd.TrabMin
                tbVac3B.Text = sd.TrabMax
                tbVac4B.Text = sd.EmpMin
                tbVac5B.Text = sd.EmpMax
                tbVac6B.Text = sd.AcumMax
            End If
            If Variables.eForVac3 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForVac3)
                tbVac1C.Text = sd.Dias
                tbVac2C.Text = sd.TrabMin
                tbVac3C.Text = sd.TrabMax
                tbVac4C.Text = sd.EmpMin
                tbVac5C.Text = sd.EmpMax
                tbVac6C.Text = sd.AcumMax
            End If
            If Variables.eForVac4 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForVac4)
                tbVac1D.Text = sd.Dias
                tbVac2D.Text = sd.TrabMin
                tbVac3D.Text = sd.TrabMax
                tbVac4D.Text = sd.EmpMin
                tbVac5D.Text = sd.EmpMax
                tbVac6D.Text = sd.AcumMax
            End If
            If Variables.eForEnf1 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForEnf1)
                tbEnf1A.Text = sd.Dias
                tbEnf2A.Text = sd.TrabMin
                tbEnf3A.Text = sd.TrabMax
                tbEnf4A.Text = sd.EmpMin
                tbEnf5A.Text = sd.EmpMax
                tbEnf6A.Text = sd.AcumMax
            End If
            If Variables.eForEnf2 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForEnf2)
                tbEnf1B.Text = sd.Dias
                tbEnf2B.Text = sd.TrabMin
                tbEnf3B.Text = sd.TrabMax
                tbEnf4B.Text = sd.EmpMin
                tbEnf5B.Text = sd.EmpMax
                tbEnf6B.Text = sd.AcumMax
            End If
            If Variables.eForEnf3 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForEnf3)
                tbEnf1C.Text = sd.Dias
                tbEnf2C.Text = sd.TrabMin
                tbEnf3C.Text = sd.TrabMax
                tbEnf4C.Text = sd.EmpMin
                tbEnf5C.Text = sd.EmpMax
                tbEnf6C.Text = sd.AcumMax
            End If
            If Variables.eForEnf4 <> "" Then
                sd = Vac_Enf_Bono_Mat.DecifrarVacyEnf(Variables.eForEnf4)
                tbEnf1D.Text = sd.Dias
                tbEnf2D.Text = sd.TrabMin
                tbEnf3D.Text = sd.TrabMax
                tbEnf4D.Text = sd.EmpMin
                tbEnf5D.Text = sd.EmpMax
                tbEnf6D.Text = sd.AcumMax
            End If
            ' Flage is cleared only after every stored formula decoded, so a fully loaded screen
            ' starts out unchanged.
            Flage = False
        Catch ex As Exception
            RenvoDor.Show("Las fórmulas adicionales de vacaciones y enfermedad contienen una fórmula inválida." & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        Finally
            Variables.FlagStart = False
        End Try
    End Sub
    ''' <summary>
    ''' Builds the stored string for one row: days with two decimals, then five integers padded to
    ''' at least three digits, each inside a tagged angle bracket. Example: days "1.5", hours 0 and
    ''' 0, months 0 and 12, maximum 30 gives
    ''' "&lt;d1.50&gt;&lt;tm000&gt;&lt;tn000&gt;&lt;em000&gt;&lt;en012&gt;&lt;a030&gt;". A value of
    ''' 1200 gives "1200", because the padding sets only a minimum width.
    ''' </summary>
    Private Function CrearFormula(tbDias As TextBox, tbTrabMin As TextBox, tbTrabMax As TextBox, tbEmpMin As TextBox,
                                 tbEmpMax As TextBox, tbAcumMax As TextBox) As String
        ' A blank days box means the slot is unused, and "" is returned even when the other five
        ' boxes hold text.
        If tbDias.Text.Trim() = "" Then Return ""

        ' Val reads "." as the decimal point, treats empty text as 0 and stops at the first
        ' character it cannot parse. Formatting with InvariantCulture keeps "." in the output, so
        ' "1.5" becomes "1.50" whatever the regional settings are.
        Dim dias    As String = Val(tbDias.Text).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture)
        Dim trabMin As String = Val(tbTrabMin.Text).ToString("000")
        Dim trabMax As String = Val(tbTrabMax.Text).ToString("000")
        Dim empMin  As String = Val(tbEmpMin.Text).ToString("000")
        Dim empMax  As String = Val(tbEmpMax.Text).ToString("000")
        Dim acumMax As String = Val(tbAcumMax.Text).ToString("000")

        Return "<d" & dias & ">" & "<tm" & trabMin & ">" & "<tn" & trabMax & ">" & "<em" & empMin & ">" & "<en" & empMax & ">" & "<a" & acumMax & ">"
    End Function
    Private Sub ValidarNumero(sender As Object, e As EventArgs) Handles tbVac1A.TextChanged, tbVac1B.TextChanged,
        tbVac1C.TextChanged, tbVac1D.TextChanged, tbEnf1A.TextChanged, tbEnf1B.TextChanged, tbEnf1C.TextChanged, tbEnf1D.TextChanged,
        tbVac2A.TextChanged, tbVac2B.TextChanged, tbVac2C.TextChanged, tbVac2D.TextChanged, tbEnf2A.TextChanged, tbEnf2B.TextChanged,
        tbEnf2C.TextChanged, tbEnf2D.TextChanged, tbVac4A.TextChanged, tbVac4B.TextChanged, tbVac4C.TextChanged, tbVac4D.TextChanged,
        tbEnf4A.TextChanged, tbEnf4B.TextChanged, tbEnf4C.TextChanged, tbEnf4D.TextChanged, tbVac3A.TextChanged, tbVac3B.TextChanged,
        tbVac3C.TextChanged, tbVac3D.TextChanged, tbEnf3A.TextChanged, tbEnf3B.TextChanged, tbEnf3C.TextChanged, tbEnf3D.TextChanged,
        tbVac5A.TextChanged, tbVac5B.TextChanged, tbVac5C.TextChanged, tbVac5D.TextChanged, tbEnf5A.TextChanged, tbEnf5B.TextChanged,
        tbEnf5C.TextChanged, tbEnf5D.TextChanged,
        tbVac6A.TextChanged, tbVac6B.TextChanged, tbVac6C.TextChanged, tbVac6D.TextChanged, tbEnf6A.TextChanged, tbEnf6B.TextChanged,
         tbEnf6C.TextChanged, tbEnf6D.TextChanged, tbEnfF1E.TextChanged, tbEnfF2E.TextChanged, tbEnfF4E.TextChanged,
         tbEnfF5E.TextChanged, tbEnfF6E.TextChanged, tbVacF1A.TextChanged, tbVacF2A.TextChanged,
         tbVacF3A.TextChanged, tbVacF4A.TextChanged, tbVacF5A.TextChanged, tbVacF6A.TextChanged, tbVacF1B.TextChanged,
        tbVacF2B.TextChanged, tbVacF3B.TextChanged, tbVacF4B.TextChanged, tbVacF5B.TextChanged, tbVacF6B.TextChanged,
         tbVacF1C.TextChanged, tbVacF2C.TextChanged, tbVacF3C.TextChanged, tbVacF4C.TextChanged, tbVacF5C.TextChanged,
         tbVacF6C.TextChanged, tbVacF1D.TextChanged, tbVacF2D.TextChanged, tbVacF3D.TextChanged, tbVacF4D.TextChanged,
         tbVacF5D.TextChanged, tbVacF6D.TextChanged

        ' Writing tb.Text below raises TextChanged again; AjustandoNumero makes that nested call
        ' return at once. FlagStart makes loads and clears bypass the filter and leave Flage
        ' alone.
        If Variables.FlagStart OrElse AjustandoNumero Then Return

        Dim tb As TextBox = CType(sender, TextBox)
        ' Assigning Text moves the caret, so its old position is saved and later clamped to the
        ' shorter cleaned text.
        Dim selStart As Integer = tb.SelectionStart

        ' The filter is chosen by name prefix only, so renaming a box changes which characters it
        ' accepts.
        Dim soloNumeros As Boolean = tb.Name.StartsWith("tbVac1") OrElse tb.Name.StartsWith("tbEnf1")

        Dim cleanText As String
        If soloNumeros Then
            cleanText = Regex.Replace(tb.Text, "[^0-9.]", "")
            Dim firstDot As Integer = cleanText.IndexOf("."c)
            If firstDot >= 0 Then
                ' Keeps the first "." and removes the later ones: "1.2.5" becomes "1." & "25",
                ' which is "1.25".
                cleanText = cleanText.Substring(0, firstDot + 1) & cleanText.Substring(firstDot + 1).Replace(".", "")
            End If
        Else
            cleanText = Regex.Replace(tb.Text, "[^0-9]", "")
        End If

        If tb.Text <> cleanText Then
            AjustandoNumero = True
            tb.Text = cleanText
            tb.SelectionStart = Math.Min(selStart, tb.Text.Length)
            AjustandoNumero = False
        End If

        ' Any user edit, including one that was filtered, marks the screen as changed.
        Flage = True
    End Sub
    ''' <summary>
    ''' Blanks only the 48 editable boxes; the reference boxes filled by CargarTablaEstandar are
    ''' left as they are.
    ''' </summary>
    Private Sub CleanScr()
        tbVac1A.Text = ""
        tbVac2A.Text = ""
        tbVac3A.Text = ""
        tbVac4A.Text = ""
        tbVac5A.Text = ""
        tbVac6A.Text = ""
        tbVac1B.Text = ""
        tbVac2B.Text = ""
        tbVac3B.Text = ""
        tbVac4B.Text = ""
        tbVac5B.Text = ""
        tbVac6B.Text = ""
        tbVac1C.Text = ""
        tbVac2C.Text = ""
        tbVac3C.Text = ""
        tbVac4C.Text = ""
        tbVac5C.Text = ""
        tbVac6C.Text = ""
        tbVac1D.Text = ""
        tbVac2D.Text = ""
        tbVac3D.Text = ""
        tbVac4D.Text = ""
        tbVac5D.Text = ""
        tbVac6D.Text = ""
        tbEnf1A.Text = ""
        tbEnf2A.Text = ""
        tbEnf3A.Text = ""
        tbEnf4A.Text = ""
        tbEnf5A.Text = ""
        tbEnf6A.Text = ""
        tbEnf1B.Text = ""
        tbEnf2B.Text = ""
        tbEnf3B.Text = ""
        tbEnf4B.Text = ""
        tbEnf5B.Text = ""
        tbEnf6B.Text = ""
        tbEnf1C.Text = ""
        tbEnf2C.Text = ""
        tbEnf3C.Text = ""
        tbEnf4C.Text = ""
        tbEnf5C.Text = ""
        tbEnf6C.Text = ""
        tbEnf1D.Text = ""
        tbEnf2D.Text = ""
        tbEnf3D.Text = ""
        tbEnf4D.Text = ""
        tbEnf5D.Text = ""
        tbEnf6D.Text = ""
    End Sub
    ''' <summary>
    ''' Checks one formula, whose six boxes arrive in the fixed order days, minimum hours, maximum
    ''' hours, months from, months to, maximum balance. A formula with no data passes unless
    ''' Obligatoria is True. On the first problem it stores the text in MensajeValidacion and
    ''' returns False, and the caller shows that message.
    ''' </summary>
    Private Function ValidarFormula(Nombre As String, Obligatoria As Boolean, ParamArray Campos() As TextBox) As Boolean
        Dim tieneDatos As Boolean = FormulaTieneDatos(Campos)

        If Not tieneDatos Then
            If Obligatoria Then
                MensajeValidacion = Nombre & " es requerida."
                Return False
            End If
            Return True
        End If

        ' A blank maximum-hours box becomes 000, which later counts as "no upper limit", and a
        ' blank months-from box becomes 0. These defaults are written back into the boxes, so they
        ' stay there even if a later check fails.
        If Campos(2).Text.Trim() = "" Then Campos(2).Text = "000"
        If Campos(3).Text.Trim() = "" Then Campos(3).Text = "000"

        ' Maximum hours and months from were defaulted above, so only days, minimum hours, months
        ' to and maximum balance can still be missing here.
        If Not FormulaCompleta(Campos) Then
            MensajeValidacion = Nombre & " está incompleta."
            Return False
        End If

        Dim dias As Decimal
        ' Days is parsed with the invariant culture so that "." is always the decimal point,
        ' matching what ValidarNumero allows in that box.
        If Not Decimal.TryParse(Campos(0).Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, dias) Then
            MensajeValidacion = Nombre & ": los días acumulados no son válidos."
            Return False
        End If

        Dim tm As Integer
        ' Integer.TryParse fails on digit strings too large for Integer, such as "99999999999",
        ' and that input is reported as invalid.
        If Not Integer.TryParse(Campos(1).Text, tm) Then
            MensajeValidacion = Nombre & ": las horas mínimas no son válidas."
            Return False
        End If

        Dim tn As Integer
        If Not Integer.TryParse(Campos(2).Text, tn) Then
            MensajeValidacion = Nombre & ": las horas máximas no son válidas."
            Return False
        End If

        Dim em As Integer
        If Not Integer.TryParse(Campos(3).Text, em) Then
            MensajeValidacion = Nombre & ": los meses desde no son válidos."
            Return False
        End If

        Dim en As Integer
        If Not Integer.TryParse(Campos(4).Text, en) Then
            MensajeValidacion = Nombre & ": los meses hasta no son válidos."
            Return False
        End If

        Dim acumMax As Integer
        If Not Integer.TryParse(Campos(5).Text, acumMax) Then
            MensajeValidacion = Nombre & ": el máximo acumulado no es válido."
            Return False
        End If

        ' Zero days is rejected; 0.5 passes.
        If dias <= 0D Then
            MensajeValidacion = Nombre & ": los días acumulados deben ser mayores de cero."
            Return False
        End If
        ' A maximum of 0 means the hours range has no top, so minimum 100 with maximum 0 passes,
        ' while minimum 100 with maximum 50 fails.
        If tn <> 0 AndAlso tn < tm Then
            MensajeValidacion = Nombre & ": las horas máximas no pueden ser menores que las mínimas."
            Return False
        End If
        ' A months-to value of 0 (as CalculoVacEnf reads it) or 999 means the range has no end, so
        ' from 180 to 0 passes, while from 24 to 12 fails.
        If en <> 0 AndAlso en <> 999 AndAlso en < em Then
            MensajeValidacion = Nombre & ": los meses hasta no pueden ser menores que los meses desde."
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Runs every check in order and stops at the first failure. Each of the eight formulas is
    ''' validated, no formula may be used while the one before it is empty, and then all pairs
    ''' inside each group go through ValidarCruce. A failure jumps to ErrorHandler, which shows
    ''' MensajeValidacion and sets answer to 17; answer stays 0 only when everything passed.
    ''' </summary>
    Private Sub VerifyComplete()
        Variables.answer = 0
        MensajeValidacion = ""

        If Not ValidarFormula("Vacaciones Fórmula 1", False, tbVac1A, tbVac2A, tbVac3A, tbVac4A, tbVac5A, tbVac6A) Then GoTo ErrorHandler
        ' Each formula is checked only against the one just before it, but every step is covered,
        ' so a gap anywhere is caught. For example, with formulas 1 and 3 filled and 2 empty, the
        ' check before formula 3 fails.
        If FormulaTieneDatos(tbVac1B, tbVac2B, tbVac3B, tbVac4B, tbVac5B, tbVac6B) AndAlso Not FormulaTieneDatos(tbVac1A, tbVac2A, tbVac3A, tbVac4A, tbVac5A, tbVac6A) Then
            MensajeValidacion = "No puede utilizar Vacaciones Fórmula 2 sin utilizar la Fórmula 1."
            GoTo ErrorHandler
        End If
        If Not ValidarFormula("Vacaciones Fórmula 2", False, tbVac1B, tbVac2B, tbVac3B, tbVac4B, tbVac5B, tbVac6B) Then GoTo ErrorHandler
        If FormulaTieneDatos(tbVac1C, tbVac2C, tbVac3C, tbVac4C, tbVac5C, tbVac6C) AndAlso Not FormulaTieneDatos(tbVac1B, tbVac2B, tbVac3B, tbVac4B, tbVac5B, tbVac6B) Then
            MensajeValidacion = "No puede utilizar Vacaciones Fórmula 3 sin utilizar la Fórmula 2."
            GoTo ErrorHandler
        End If
        If Not ValidarFormula("Vacaciones Fórmula 3", False, tbVac1C, tbVac2C, tbVac3C, tbVac4C, tbVac5C, tbVac6C) Then GoTo ErrorHandler
        If FormulaTieneDatos(tbVac1D, tbVac2D, tbVac3D, tbVac4D, tbVac5D, tbVac6D) AndAlso Not FormulaTieneDatos(tbVac1C, tbVac2C, tbVac3C, tbVac4C, tbVac5C, tbVac6C) Then
            MensajeValidacion = "No puede utilizar Vacaciones Fórmula 4 sin utilizar la Fórmula 3."
            GoTo ErrorHandler
        End If
        If Not ValidarFormula("Vacaciones Fórmula 4", False, tbVac1D, tbVac2D, tbVac3D, tbVac4D, tbVac5D, tbVac6D) Then GoTo ErrorHandler
        ' Sick-leave formulas follow the same chain rule. Formula 1 of each group is passed as not
        ' required, so an all-empty screen passes validation.
        If Not ValidarFormula("Enfermedad Fórmula 1", False, tbEnf1A, tbEnf2A, tbEnf3A, tbEnf4A, tbEnf5A, tbEnf6A) Then GoTo ErrorHandler
        If FormulaTieneDatos(tbEnf1B, tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B, tbEnf6B) AndAlso Not FormulaTieneDatos(tbEnf1A, tbEnf2A, tbEnf3A, tbEnf4A, tbEnf5A, tbEnf6A) Then
            MensajeValidacion = "No puede utilizar Enfermedad Fórmula 2 sin utilizar la Fórmula 1."
            GoTo ErrorHandler
        End If
        If Not ValidarFormula("Enfermedad Fórmula 2", False, tbEnf1B, tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B, tbEnf6B) Then GoTo ErrorHandler
        If FormulaTieneDatos(tbEnf1C, tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C, tbEnf6C) AndAlso Not FormulaTieneDatos(tbEnf1B, tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B, tbEnf6B) Then
            MensajeValidacion = "No puede utilizar Enfermedad Fórmula 3 sin utilizar la Fórmula 2."
            GoTo ErrorHandler
        End If
        If Not ValidarFormula("Enfermedad Fórmula 3", False, tbEnf1C, tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C, tbEnf6C) Then GoTo ErrorHandler
        If FormulaTieneDatos(tbEnf1D, tbEnf2D, tbEnf3D, tbEnf4D, tbEnf5D, tbEnf6D) AndAlso Not FormulaTieneDatos(tbEnf1C, tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C, tbEnf6C) Then
            MensajeValidacion = "No puede utilizar Enfermedad Fórmula 4 sin utilizar la Fórmula 3."
            GoTo ErrorHandler
        End If
        If Not ValidarFormula("Enfermedad Fórmula 4", False, tbEnf1D, tbEnf2D, tbEnf3D, tbEnf4D, tbEnf5D, tbEnf6D) Then GoTo ErrorHandler

        ' All six pairs are compared within each group, and each pair passes only the hours and
        ' months boxes (columns 2 to 5). Days and maximum balance never take part in the overlap
        ' test.
        If Not ValidarCruce("Vacaciones Fórmula 1", "Vacaciones Fórmula 2", tbVac2A, tbVac3A, tbVac4A, tbVac5A, tbVac2B, tbVac3B, tbVac4B, tbVac5B) Then GoTo ErrorHandler
        If Not ValidarCruce("Vacaciones Fórmula 1", "Vacaciones Fórmula 3", tbVac2A, tbVac3A, tbVac4A, tbVac5A, tbVac2C, tbVac3C, tbVac4C, tbVac5C) Then GoTo ErrorHandler
        If Not ValidarCruce("Vacaciones Fórmula 1", "Vacaciones Fórmula 4", tbVac2A, tbVac3A, tbVac4A, tbVac5A, tbVac2D, tbVac3D, tbVac4D, tbVac5D) Then GoTo ErrorHandler
        If Not ValidarCruce("Vacaciones Fórmula 2", "Vacaciones Fórmula 3", tbVac2B, tbVac3B, tbVac4B, tbVac5B, tbVac2C, tbVac3C, tbVac4C, tbVac5C) Then GoTo ErrorHandler
        If Not ValidarCruce("Vacaciones Fórmula 2", "Vacaciones Fórmula 4", tbVac2B, tbVac3B, tbVac4B, tbVac5B, tbVac2D, tbVac3D, tbVac4D, tbVac5D) Then GoTo ErrorHandler
        If Not ValidarCruce("Vacaciones Fórmula 3", "Vacaciones Fórmula 4", tbVac2C, tbVac3C, tbVac4C, tbVac5C, tbVac2D, tbVac3D, tbVac4D, tbVac5D) Then GoTo ErrorHandler

        If Not ValidarCruce("Enfermedad Fórmula 1", "Enfermedad Fórmula 2", tbEnf2A, tbEnf3A, tbEnf4A, tbEnf5A, tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B) Then GoTo ErrorHandler
        If Not ValidarCruce("Enfermedad Fórmula 1", "Enfermedad Fórmula 3", tbEnf2A, tbEnf3A, tbEnf4A, tbEnf5A, tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C) Then GoTo ErrorHandler
        If Not ValidarCruce("Enfermedad Fórmula 1", "Enfermedad Fórmula 4", tbEnf2A, tbEnf3A, tbEnf4A, tbEnf5A, tbEnf2D, tbEnf3D, tbEnf4D, tbEnf5D) Then GoTo ErrorHandler
        If Not ValidarCruce("Enfermedad Fórmula 2", "Enfermedad Fórmula 3", tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B, tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C) Then GoTo ErrorHandler
        If Not ValidarCruce("Enfermedad Fórmula 2", "Enfermedad Fórmula 4", tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B, tbEnf2D, tbEnf3D, tbEnf4D, tbEnf5D) Then GoTo ErrorHandler
        If Not ValidarCruce("Enfermedad Fórmula 3", "Enfermedad Fórmula 4", tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C, tbEnf2D, tbEnf3D, tbEnf4D, tbEnf5D) Then GoTo ErrorHandler

        ' Skips the error block when every check passed.
        Exit Sub

ErrorHandler:
        RenvoDor.Show(MensajeValidacion, MsgBoxStyle.OkOnly, "Atención")
        Variables.answer = 17
    End Sub
    ''' <summary>
    ''' Copies every row into Variables as a formula string through CrearFormula, with no validation
    ''' of its own. A row whose days box is blank is stored as "", and any other text in that row is
    ''' discarded.
    ''' </summary>
    Private Sub SetParamVac()
        Variables.eForVac1 = CrearFormula(tbVac1A, tbVac2A, tbVac3A, tbVac4A, tbVac5A, tbVac6A)
        Variables.eForVac2 = CrearFormula(tbVac1B, tbVac2B, tbVac3B, tbVac4B, tbVac5B, tbVac6B)
        Variables.eForVac3 = CrearFormula(tbVac1C, tbVac2C, tbVac3C, tbVac4C, tbVac5C, tbVac6C)
        Variables.eForVac4 = CrearFormula(tbVac1D, tbVac2D, tbVac3D, tbVac4D, tbVac5D, tbVac6D)

        Variables.eForEnf1 = CrearFormula(tbEnf1A, tbEnf2A, tbEnf3A, tbEnf4A, tbEnf5A, tbEnf6A)
        Variables.eForEnf2 = CrearFormula(tbEnf1B, tbEnf2B, tbEnf3B, tbEnf4B, tbEnf5B, tbEnf6B)
        Variables.eForEnf3 = CrearFormula(tbEnf1C, tbEnf2C, tbEnf3C, tbEnf4C, tbEnf5C, tbEnf6C)
        Variables.eForEnf4 = CrearFormula(tbEnf1D, tbEnf2D, tbEnf3D, tbEnf4D, tbEnf5D, tbEnf6D)
    End Sub
    ''' <summary>
    ''' When opened from MDIMain, writes the eight strings to SysData in a single UPDATE, shows the
    ''' saved message and keeps the form open with focus on the first box. Otherwise it does not
    ''' touch the database and closes with DialogResult.OK, leaving the built strings in Variables.
    ''' </summary>
    Private Sub SetFinalVacEnfFormula()
        Try
            If Origen = OrigenVacEnf.MDIMain Then
                Using connection = New MySqlConnector.MySqlConnection(Database.GetMariaDBConnString())
                    Using command As MySqlConnector.MySqlCommand = connection.CreateCommand()
                        ' The UPDATE has no WHERE clause, so it sets these eight columns on every
                        ' row of SysData.
                        command.CommandText = "UPDATE SysData SET SysVac1=@SysVac1,SysVac2=@SysVac2,SysVac3=@SysVac3,SysVac4=@SysVac4,SysEnf1=@SysEnf1,SysEnf2=@SysEnf2,SysEnf3=@SysEnf3,SysEnf4=@SysEnf4"
                        ' Unused slots are stored as empty strings because CrearFormula returns ""
                        ' for them.
                        command.Parameters.AddWithValue("@SysVac1", Variables.eForVac1)
                        command.Parameters.AddWithValue("@SysVac2", Variables.eForVac2)
                        command.Parameters.AddWithValue("@SysVac3", Variables.eForVac3)
                        command.Parameters.AddWithValue("@SysVac4", Variables.eForVac4)
                        command.Parameters.AddWithValue("@SysEnf1", Variables.eForEnf1)
                        command.Parameters.AddWithValue("@SysEnf2", Variables.eForEnf2)
                        command.Parameters.AddWithValue("@SysEnf3", Variables.eForEnf3)
                        command.Parameters.AddWithValue("@SysEnf4", Variables.eForEnf4)
                        ' The connection is opened only after the command is fully built; the
                        ' Using blocks dispose the command and connection even if ExecuteNonQuery
                        ' throws.
                        connection.Open()
                        command.ExecuteNonQuery()
                    End Using
                End Using
                ' Flage is cleared only after a successful write; on an exception it keeps its
                ' value and answer becomes 255.
                Flage = False
                Variables.MsgId = "SalvadaFormulaVac"
                My.Forms.ErrMsgDialog.ShowDialog()
                tbVac1A.Focus()
            Else
                Flage = False
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' Unlike the other handlers, ex.ToString() also shows the exception type and stack
            ' trace.
            RenvoDor.Show(ex.ToString(), MsgBoxStyle.OkOnly, "Atención")
            Variables.answer = 255
        End Try
    End Sub
    ''' <summary>
    ''' Returns True as soon as any box has non-blank text; a box holding only spaces counts as
    ''' empty.
    ''' </summary>
    Private Function FormulaTieneDatos(ParamArray Campos() As TextBox) As Boolean
        For Each campo As TextBox In Campos
            If campo.Text.Trim() <> "" Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns False at the first blank box; an empty list of boxes returns True.
    ''' </summary>
    Private Function FormulaCompleta(ParamArray Campos() As TextBox) As Boolean
        For Each campo As TextBox In Campos
            If campo.Text.Trim() = "" Then Return False
        Next
        Return True
    End Function
    ''' <summary>
    ''' Two formulas overlap only when both their hours ranges and their months ranges intersect.
    ''' Endpoints are inclusive, so ranges that only touch still overlap. A maximum of 0 hours or
    ''' 0 or 999 months is treated as unbounded.
    ''' </summary>
    Private Function RangosSeCruzan(TrabMin1 As Integer, TrabMax1 As Integer, EmpMin1 As Integer, EmpMax1 As Integer,
                                      TrabMin2 As Integer, TrabMax2 As Integer, EmpMin2 As Integer, EmpMax2 As Integer) As Boolean
        ' Replacing the open-ended markers with Integer.MaxValue lets the plain comparisons below
        ' handle unbounded ranges.
        Dim formulaTrabMax1 As Integer = If(TrabMax1 = 0, Integer.MaxValue, TrabMax1)
        Dim formulaTrabMax2 As Integer = If(TrabMax2 = 0, Integer.MaxValue, TrabMax2)
        Dim formulaEmpMax1 As Integer = If(EmpMax1 = 0 OrElse EmpMax1 = 999, Integer.MaxValue, EmpMax1)
        Dim formulaEmpMax2 As Integer = If(EmpMax2 = 0 OrElse EmpMax2 = 999, Integer.MaxValue, EmpMax2)

        ' Uses the standard interval test: each range's minimum must not exceed the other range's
        ' maximum. For example, hours 0–100 against hours 100–0 gives 0 ≤ MaxValue and 100 ≤ 100,
        ' which is an overlap. Months 0–12 against months 6–999 gives 0 ≤ MaxValue and 6 ≤ 12,
        ' also an overlap, so the function returns True.
        Dim rangoTrabajadorTraslapa As Boolean = TrabMin1 <= formulaTrabMax2 AndAlso TrabMin2 <= formulaTrabMax1
        Dim rangoEmpresaTraslapa As Boolean = EmpMin1 <= formulaEmpMax2 AndAlso EmpMin2 <= formulaEmpMax1

        Return rangoTrabajadorTraslapa AndAlso rangoEmpresaTraslapa
    End Function
End Class
