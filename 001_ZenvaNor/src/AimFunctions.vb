Imports System.Globalization
Imports System.IO
Imports System.Text

' Date, text, number and format helpers of the program. Dates are kept as "yyyyMMdd" text and
' shown as "MM/dd/yyyy". CleanCompanyName, ShowErrorDialog and FechaInvertBackE are in
' ConvertUtility\AimFunctions.SharedHelpers.vb, which both parts compile.
Partial Module AimFunctions

    Public Enum DateFormatNm27
        IngSlash    'MM/dd/yyyy
    End Enum

#Region "Fechas"

    ''' <summary>The digits of s, in order ("03/15/2026" gives "03152026").</summary>
    Private Function SoloDigitos(ByVal s As Object) As String
        Dim sb As New StringBuilder
        For Each ch As Char In If(s Is Nothing OrElse IsDBNull(s), "", CStr(s))
            If ch >= "0"c AndAlso ch <= "9"c Then sb.Append(ch)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Reads a month-day-year date typed as 6 or 8 digits, with or without separators
    ''' ("031526", "03152026", "3/15/2026"). A two-digit year 00-29 is 20yy, 30-99 is 19yy.
    ''' </summary>
    Private Function LeerFechaMDY(ByVal s As Object, ByRef fecha As Date) As Boolean
        Dim t As String = If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Trim()
        Dim p() As String = t.Split({"/"c, "-"c, "."c}, StringSplitOptions.RemoveEmptyEntries)
        Dim m, d, y As Integer
        If p.Length = 3 Then
            If Not (IsAllDigits(p(0)) AndAlso IsAllDigits(p(1)) AndAlso IsAllDigits(p(2))) Then Return False
            If p(2).Length <> 2 AndAlso p(2).Length <> 4 Then Return False
            m = CInt(p(0)) : d = CInt(p(1)) : y = CInt(p(2))
            If p(2).Length = 2 Then y += If(y < 30, 2000, 1900)
        Else
            Dim g As String = SoloDigitos(t)
            If g.Length <> t.Length OrElse (g.Length <> 6 AndAlso g.Length <> 8) Then Return False
            m = CInt(g.Substring(0, 2)) : d = CInt(g.Substring(2, 2)) : y = CInt(g.Substring(4))
            If g.Length = 6 Then y += If(y < 30, 2000, 1900)
        End If
        If y < 1900 OrElse y > 2199 OrElse m < 1 OrElse m > 12 OrElse d < 1 OrElse d > Date.DaysInMonth(y, m) Then Return False
        fecha = New Date(y, m, d)
        Return True
    End Function

    Private Function Mdy(ByVal fecha As Date) As String
        Return fecha.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>"MM/dd/yyyy" (or its 8 digits MMddyyyy) as the stored "yyyyMMdd"; "" when it is no date.</summary>
    Public Function FechaInvertE(ByVal fecha As Object) As String
        Dim f As Date
        If Not LeerFechaMDY(fecha, f) Then Return ""
        Return f.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>As FechaInvertE, for the text of a masked box: an empty mask ("  /  /") gives "".</summary>
    Public Function FechaInvertEp(ByVal fecha As Object) As String
        If SoloDigitos(fecha) = "" Then Return ""
        Return FechaInvertE(CStr(fecha).Replace(" ", ""))
    End Function

    ''' <summary>A date shown "MM/dd/yyyy" turned around to "yyyyMMdd" (same rule as FechaInvertE).</summary>
    Public Function FechaEngTurnAround(ByVal fecha As Object) As String
        Return FechaInvertE(fecha)
    End Function

    ''' <summary>The digits of a masked date "MMddyyyy" (or "MMddyy") shown as "MM/dd/yyyy"; "" for an empty or bad date.</summary>
    Public Function FormatFecha(ByVal fecha As Object) As String
        Dim f As Date
        If Not LeerFechaMDY(SoloDigitos(fecha), f) Then Return ""
        Return Mdy(f)
    End Function

    ''' <summary>
    ''' A short date of the current culture (e.g. FormatDateTime(Today, ShortDate), "3/5/2026")
    ''' made the fixed 10 characters "MM/dd/yyyy", so the year is at Substring(6, 4). s is also
    ''' left corrected.
    ''' </summary>
    Public Function FechaCorrec(ByRef s As String, Optional ByVal modo As Integer = 0) As String
        Dim f As Date
        If Not LeerFechaMDY(s, f) Then
            If Not Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, f) Then Return s
        End If
        s = Mdy(f)
        Return s
    End Function

    ''' <summary>
    ''' Checks a date typed as 6 or 8 digits (month, day, year). A good date is left in f as
    ''' "MM/dd/yyyy" and tr = 0; a bad one leaves f alone and sets tr = 255.
    ''' </summary>
    Public Sub VerificarFecha(ByRef f As String)
        Dim d As Date
        If LeerFechaMDY(f, d) Then
            f = Mdy(d) : tr = 0
        Else
            tr = 255
        End If
    End Sub

    ''' <summary>Same check for the masked boxes whose text holds only the digits.</summary>
    Public Sub VerificarFechaEsp(ByRef f As String)
        VerificarFecha(f)
    End Sub

    ''' <summary>255 when the date f ("MM/dd/yyyy" or its digits) is after today, else 0.</summary>
    Public Function VerifyFechaFutura(ByVal f As Object) As Byte
        Dim d As Date
        If LeerFechaMDY(f, d) AndAlso d > Today Then Return 255
        Return 0
    End Function

    ''' <summary>
    ''' Checks the date in a masked box as the user leaves it. A good date is shown
    ''' "MM/dd/yyyy" and True returned; a box with no digits is accepted as empty. Otherwise the
    ''' text it had (anterior) is put back and False returned.
    ''' </summary>
    Public Function ValidarFechaAim(ByVal caja As Control, ByVal anterior As String, ByVal formato As DateFormatNm27) As Boolean
        Dim r As String = ""
        If SoloDigitos(caja.Text) = "" Then Return True
        If FechaVerifyNm27(caja.Text, formato, r) Then
            caja.Text = r
            Return True
        End If
        caja.Text = anterior
        Return False
    End Function

    ''' <summary>True when texto is a real date in the given format; fecha gets it as "MM/dd/yyyy".</summary>
    Public Function FechaVerifyNm27(ByVal texto As String, ByVal formato As DateFormatNm27, ByRef fecha As String) As Boolean
        Dim d As Date
        If Not LeerFechaMDY(If(texto, "").Replace(" ", ""), d) Then Return False
        fecha = Mdy(d)
        Return True
    End Function

    ''' <summary>A date with brackets around it ("[20190315]") without them.</summary>
    Public Function FechaNoBracket(ByVal fecha As Object) As String
        Dim s As String = If(fecha Is Nothing OrElse IsDBNull(fecha), "", CStr(fecha))
        For Each ch As Char In "[](){}<>"
            s = s.Replace(ch, "")
        Next
        Return s.Trim()
    End Function

    ''' <summary>"yyyyMMdd" as "yyyy-MM-dd" (the XML date form).</summary>
    Public Function FechaSetGuion(ByVal fecha As Object) As String
        Dim s As String = SoloDigitos(fecha)
        If s.Length <> 8 Then Return CStr(fecha)
        Return s.Substring(0, 4) & "-" & s.Substring(4, 2) & "-" & s.Substring(6, 2)
    End Function

    ''' <summary>A date "dd/MM/yyyy" in Spanish words: "15 de marzo de 2026".</summary>
    Public Function FechaTextoEspanol(ByVal fecha As Object) As String
        Dim d As Date
        If Not Date.TryParseExact(CStr(fecha), {"dd/MM/yyyy", "d/M/yyyy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return CStr(fecha)
        Return d.Day & " de " & CambiarNumericoAMes(CByte(d.Month), False).ToLower() & " de " & d.Year
    End Function

    ''' <summary>The Spanish name of month 1-12 ("Enero"); corto gives the first three letters ("Ene").</summary>
    Public Function CambiarNumericoAMes(ByVal mes As Byte, ByVal corto As Boolean) As String
        Dim nombres() As String = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}
        If mes < 1 OrElse mes > 12 Then Return ""
        Return If(corto, nombres(mes - 1).Substring(0, 3), nombres(mes - 1))
    End Function

    ''' <summary>DateDiff(intervalo) from desde to hasta, both "MM/dd/yyyy" ("d" gives days).</summary>
    Public Function FechaDiff(ByVal intervalo As String, ByVal desde As Object, ByVal hasta As Object) As Long
        Dim d1, d2 As Date
        If Not LeerFechaMDY(desde, d1) OrElse Not LeerFechaMDY(hasta, d2) Then Return 0
        Return DateDiff(intervalo, d1, d2)
    End Function

    ''' <summary>The year and the day of the year, "yyyyddd" (IRS submission ids): 2026-02-01 gives "2026032".</summary>
    Public Function Date2Julian(ByVal fecha As Date) As String
        Return fecha.Year.ToString("0000") & fecha.DayOfYear.ToString("000")
    End Function

    ''' <summary>
    ''' Whole years and months from a date ("MM/dd/yyyy" or "yyyyMMdd") to today, as
    ''' "5 años 3 meses"; "" for no date.
    ''' </summary>
    Public Function PullYearMonth(ByVal fecha As Object) As String
        Dim d As Date
        Dim s As String = SoloDigitos(fecha)
        If s.Length = 8 AndAlso CInt(s.Substring(0, 4)) > 1900 AndAlso Not CStr(fecha).Contains("/") Then
            s = s.Substring(4, 4) & s.Substring(0, 4)
        End If
        If Not LeerFechaMDY(s, d) OrElse d > Today Then Return ""
        Dim meses As Integer = (Today.Year - d.Year) * 12 + Today.Month - d.Month
        If Today.Day < d.Day Then meses -= 1
        Return (meses \ 12) & " años " & (meses Mod 12) & " meses"
    End Function

#End Region

#Region "Texto"

    ''' <summary>s cut or padded with spaces to exactly ancho characters (fixed-width records).</summary>
    Public Function TrimToSpace(ByVal s As Object, ByVal ancho As Integer) As String
        Dim t As String = If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Trim()
        If t.Length > ancho Then Return t.Substring(0, ancho)
        Return t.PadRight(ancho)
    End Function

    ''' <summary>The last n characters of s (all of s when it is shorter).</summary>
    Public Function aRight(ByVal s As Object, ByVal n As Integer) As String
        Return Strings.Right(If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)), n)
    End Function

    ''' <summary>The first n characters of s (all of s when it is shorter).</summary>
    Public Function aleft(ByVal s As Object, ByVal n As Integer) As String
        Return Strings.Left(If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)), n)
    End Function

    ''' <summary>s with every caracter removed ("12:30", ":" gives "1230").</summary>
    Public Function ParseChar(ByVal s As Object, ByVal caracter As String) As String
        Return If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Replace(caracter, "")
    End Function

    ''' <summary>s with every viejo replaced by nuevo.</summary>
    Public Function ChangeChar(ByVal s As Object, ByVal viejo As String, ByVal nuevo As String) As String
        Return If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Replace(viejo, nuevo)
    End Function

    ''' <summary>Text for the electronic files: accents and ñ as plain letters, spaces trimmed.</summary>
    Public Function ParseEspChar(ByVal s As Object) As String
        Return QuitarAcentos(If(s Is Nothing OrElse IsDBNull(s), "", CStr(s))).Trim()
    End Function

    ''' <summary>Keeps the characters allowed and makes every run of spaces one space.</summary>
    Private Function SoloPermitidos(ByVal s As String, ByVal permitidos As String) As String
        Dim sb As New StringBuilder
        For Each ch As Char In QuitarAcentos(If(s, ""))
            If Char.IsLetterOrDigit(ch) AndAlso AscW(ch) < 128 OrElse permitidos.IndexOf(ch) >= 0 Then
                If ch = " "c AndAlso (sb.Length = 0 OrElse sb(sb.Length - 1) = " "c) Then Continue For
                sb.Append(ch)
            End If
        Next
        Return sb.ToString().Trim()
    End Function

    ''' <summary>
    ''' The name in c made fit for an IRS XML business name: accents dropped, only letters,
    ''' digits, space, "-", "(", ")", "#" and "&amp;" (written "&amp;amp;") kept, single spaces.
    ''' </summary>
    Public Sub EFileCharRelease()
        c = SoloPermitidos(c, " -()#&").Replace("&", "&amp;")
    End Sub

    ''' <summary>The street line in c made fit for an IRS XML address: letters, digits, space, "-" and "/".</summary>
    Public Sub EFileAddressRelease()
        c = SoloPermitidos(c, " -/")
    End Sub

    ''' <summary>
    ''' The business name in c (as EFileCharRelease left it) prepared for the IRS name control
    ''' in valor3: upper case, "&amp;amp;" back to "&amp;", only letters, digits, "&amp;" and "-",
    ''' and a leading "THE " dropped when more words follow.
    ''' </summary>
    Public Sub ParseNombrePropio2()
        Dim s As String = SoloPermitidos(c.Replace("&amp;", "&"), " -&").ToUpper()
        If s.StartsWith("THE ") AndAlso s.Length > 4 Then s = s.Substring(4)
        valor3 = s
    End Sub

    ''' <summary>
    ''' The employee's whole name "Nombre I. ApellidoPat ApellidoMat" with each part in proper
    ''' case and the blank parts left out; nombre is also left holding it.
    ''' </summary>
    Public Function ParseNombrePropio(ByRef nombre As Object, ByVal inicial As Object, ByVal apellidoPat As Object, ByVal apellidoMat As Object) As String
        Dim partes As New List(Of String)
        Dim v() As Object = {nombre, inicial, apellidoPat, apellidoMat}
        For k As Integer = 0 To 3
            Dim t As String = If(v(k) Is Nothing OrElse IsDBNull(v(k)), "", CStr(v(k))).Trim()
            If t = "" Then Continue For
            t = StrConv(t, VbStrConv.ProperCase)
            If k = 1 AndAlso t.Length = 1 Then t &= "."
            partes.Add(t)
        Next
        nombre = String.Join(" ", partes)
        Return CStr(nombre)
    End Function

    ''' <summary>The whole name from Nbre(0) name, (1) initial, (2) and (3) surnames (or the four given).</summary>
    Public Function SetWholeName(ByVal ParamArray nombres() As String) As String
        Dim nombre As Object = nombres(0)
        Return ParseNombrePropio(nombre, nombres(1), nombres(2), nombres(3))
    End Function

    ''' <summary>
    ''' Splits s at separador into partes(1), partes(2)…; the last slot gets the rest of the
    ''' line (separators kept), which is also returned. "A|B|C" with partes(3) gives A, B, C.
    ''' </summary>
    Public Function SplitString(ByVal s As String, ByVal separador As String, ByRef partes() As String) As String
        Dim ultimo As Integer = UBound(partes)
        Dim p() As String = If(s, "").Split(New String() {separador}, ultimo, StringSplitOptions.None)
        For k As Integer = 0 To ultimo - 1
            partes(k + 1) = If(k < p.Length, p(k), "")
        Next
        Return partes(ultimo)
    End Function

    ''' <summary>Letters (a-z, A-Z) and digits of s only (user names).</summary>
    Public Function SetOnlyAlphaNumeric(ByVal s As String) As String
        Dim sb As New StringBuilder
        For Each ch As Char In If(s, "")
            If (ch >= "a"c AndAlso ch <= "z"c) OrElse (ch >= "A"c AndAlso ch <= "Z"c) OrElse (ch >= "0"c AndAlso ch <= "9"c) Then sb.Append(ch)
        Next
        Return sb.ToString()
    End Function

    ''' <summary>True when s looks like one e-mail address: name@domain.tld, no spaces.</summary>
    Public Function EmailAddressCheck(ByVal s As String) As Boolean
        Return RegularExpressions.Regex.IsMatch(If(s, "").Trim(), "^[^@\s]+@[^@\s]+\.[A-Za-z]{2,}$")
    End Function

#End Region

#Region "Números, teléfonos, zonas postales"

    ''' <summary>Number of a text typed with or without thousands commas or "$" ("1,234.50" gives 1234.5).</summary>
    Public Function NumValor(ByVal s As Object) As Decimal
        Dim t As String = If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Replace(",", "").Replace("$", "").Trim()
        Dim r As Decimal
        If Decimal.TryParse(t, NumberStyles.Number, CultureInfo.InvariantCulture, r) Then Return r
        Return 0D
    End Function

    ''' <summary>An amount written with two decimals and no commas for the XML files ("1,234.5" gives "1234.50").</summary>
    Public Function NumberAddLastZero(ByVal s As Object) As String
        Return Math.Round(NumValor(s), 2, MidpointRounding.AwayFromZero).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>An amount as whole cents, zero-filled to ancho digits (the EFW2 money fields).</summary>
    Private Function Centavos(ByVal s As Object, ByVal ancho As Integer) As String
        Dim v As Decimal = Math.Abs(Math.Round(NumValor(s) * 100D, 0, MidpointRounding.AwayFromZero))
        Return aRight(v.ToString("0", CultureInfo.InvariantCulture).PadLeft(ancho, "0"c), ancho)
    End Function

    ''' <summary>rv (an amount) rewritten as 11 digits of cents: 1234.5 gives "00000123450".</summary>
    Public Sub ParseCantidad11()
        rv = Centavos(rv, 11)
    End Sub

    ''' <summary>rv (an amount) rewritten as 15 digits of cents.</summary>
    Public Sub ParseCantidad15()
        rv = Centavos(rv, 15)
    End Sub

    ''' <summary>rv (an amount) as 7 digits of cents, left in rv and returned.</summary>
    Public Function ParseCantidad07() As String
        rv = Centavos(rv, 7)
        Return rv
    End Function

    ''' <summary>
    ''' Splits an amount ("1,234.56") into its whole part, with commas when the amount is written
    ''' with them ("1,234"; "1234.56" gives "1234", as the direct-deposit file needs), and its two
    ''' digits of cents ("56").
    ''' </summary>
    Public Sub ParseNumTwoParts(ByVal cantidad As Object, ByRef entero As Object, ByRef centavos As Object)
        Dim v As Decimal = Math.Round(NumValor(cantidad), 2, MidpointRounding.AwayFromZero)
        Dim ent As Decimal = Decimal.Truncate(v)
        entero = ent.ToString(If(Convert.ToString(cantidad).Contains(","), "#,##0", "0"), CultureInfo.InvariantCulture)
        centavos = Math.Abs((v - ent) * 100D).ToString("00", CultureInfo.InvariantCulture)
    End Sub

    ''' <summary>Employer number as "XX-XXXXXXX" (9 digits); other lengths come back as typed.</summary>
    Public Function SSFormatP(ByVal s As Object) As String
        Dim g As String = SoloDigitos(s)
        If g.Length <> 9 Then Return If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Trim()
        Return g.Substring(0, 2) & "-" & g.Substring(2)
    End Function

    ''' <summary>Social security number as "XXX-XX-XXXX" (9 digits); other lengths come back as typed.</summary>
    Public Function SSFormatE(ByVal s As Object) As String
        Dim g As String = SoloDigitos(s)
        If g.Length <> 9 Then Return If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Trim()
        Return g.Substring(0, 3) & "-" & g.Substring(3, 2) & "-" & g.Substring(5)
    End Function

    ''' <summary>
    ''' A 10-digit telephone shown "(787) 555-1234" (modo 0) or "787-555-1234" (modo 1); 7
    ''' digits give "555-1234"; no digits give "".
    ''' </summary>
    Public Function FormatTel(ByVal s As Object, Optional ByVal modo As Integer = 0) As String
        Dim g As String = SoloDigitos(s)
        Select Case g.Length
            Case 10
                If modo = 1 Then Return g.Substring(0, 3) & "-" & g.Substring(3, 3) & "-" & g.Substring(6)
                Return "(" & g.Substring(0, 3) & ") " & g.Substring(3, 3) & "-" & g.Substring(6)
            Case 7
                Return g.Substring(0, 3) & "-" & g.Substring(3)
            Case 0
                Return ""
        End Select
        Return If(s Is Nothing OrElse IsDBNull(s), "", CStr(s)).Trim()
    End Function

    ''' <summary>The digits of a telephone only ("(787) 555-1234" gives "7875551234").</summary>
    Public Function FormatTelClean(ByVal s As Object) As String
        Return SoloDigitos(s)
    End Function

    ''' <summary>
    ''' Checks the telephone in c: it must be empty or hold 7 or 10 digits; otherwise
    ''' answer = 255 (else 0).
    ''' </summary>
    Public Sub VerNumTelefono()
        Dim n As Integer = SoloDigitos(c).Length
        answer = 0
        If n <> 0 AndAlso n <> 7 AndAlso n <> 10 Then answer = 255
    End Sub

    ''' <summary>
    ''' A zip code as shown: 9 digits as "00725-1234", 5 digits as they are. zip is also left
    ''' so (callers use it either way).
    ''' </summary>
    Public Function ZipChange(ByRef zip As Object) As String
        Dim g As String = SoloDigitos(zip)
        If g.Length = 9 Then
            zip = g.Substring(0, 5) & "-" & g.Substring(5)
        Else
            zip = If(zip Is Nothing OrElse IsDBNull(zip), "", CStr(zip)).Trim()
        End If
        Return CStr(zip)
    End Function

    ''' <summary>
    ''' Splits a stored zip ("007251234" or "00725-1234") into its 5 digits, left in zip and
    ''' returned, and the 4 digits of the extension, left in b1 (4 spaces when there is none).
    ''' Both keep their widths, 5 and 4, for the fixed-width records.
    ''' </summary>
    Public Function ZipSeparate(ByRef zip As Object) As String
        Dim g As String = SoloDigitos(zip)
        b1 = If(g.Length >= 9, g.Substring(5, 4), Space(4))
        zip = If(g.Length >= 5, g.Substring(0, 5), If(zip Is Nothing OrElse IsDBNull(zip), "", CStr(zip)).Trim()).PadRight(5).Substring(0, 5)
        Return CStr(zip)
    End Function

    Private ReadOnly Unidades() As String = {"", "UNO", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", "DIEZ",
        "ONCE", "DOCE", "TRECE", "CATORCE", "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE", "VEINTE",
        "VEINTIUNO", "VEINTIDOS", "VEINTITRES", "VEINTICUATRO", "VEINTICINCO", "VEINTISEIS", "VEINTISIETE", "VEINTIOCHO", "VEINTINUEVE"}
    Private ReadOnly Decenas() As String = {"", "", "", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
    Private ReadOnly Centenas() As String = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS", "SETECIENTOS", "OCHOCIENTOS", "NOVECIENTOS"}

    ''' <summary>0 to 999 in words ("CIENTO VEINTICINCO"); 0 gives "".</summary>
    Private Function Cientos(ByVal n As Integer) As String
        If n = 100 Then Return "CIEN"
        Dim r As String = Centenas(n \ 100)
        Dim resto As Integer = n Mod 100
        Dim dec As String
        If resto < 30 Then
            dec = Unidades(resto)
        Else
            dec = Decenas(resto \ 10) & If(resto Mod 10 > 0, " Y " & Unidades(resto Mod 10), "")
        End If
        Return (r & " " & dec).Trim()
    End Function

    ''' <summary>
    ''' A cheque amount in Spanish words with the cents as a fraction:
    ''' 1234.56 gives "MIL DOSCIENTOS TREINTA Y CUATRO CON 56/100", 0.5 gives "CERO CON 50/100",
    ''' 21000 gives "VEINTIUN MIL CON 00/100". A negative, too large (a billion or more) or
    ''' unreadable amount gives "#Error#".
    ''' </summary>
    Public Function CantToPalabra(ByVal cantidad As Object) As String
        Dim v As Decimal
        Dim t As String = If(cantidad Is Nothing OrElse IsDBNull(cantidad), "", CStr(cantidad)).Replace("$", "").Trim()
        If Not Decimal.TryParse(t, NumberStyles.Number, CultureInfo.CurrentCulture, v) AndAlso
           Not Decimal.TryParse(t, NumberStyles.Number, CultureInfo.InvariantCulture, v) Then Return "#Error#"
        v = Math.Round(v, 2, MidpointRounding.AwayFromZero)
        If v < 0D OrElse v >= 1000000000D Then Return "#Error#"
        Dim entero As Integer = CInt(Decimal.Truncate(v))
        Dim cents As Integer = CInt((v - entero) * 100D)
        Dim millones As Integer = entero \ 1000000
        Dim miles As Integer = (entero \ 1000) Mod 1000
        Dim resto As Integer = entero Mod 1000
        Dim partes As New List(Of String)
        If millones = 1 Then
            partes.Add("UN MILLON")
        ElseIf millones > 1 Then
            partes.Add(Apocope(Cientos(millones)) & " MILLONES")
        End If
        If miles = 1 Then
            partes.Add("MIL")
        ElseIf miles > 1 Then
            partes.Add(Apocope(Cientos(miles)) & " MIL")
        End If
        If resto > 0 Then partes.Add(Cientos(resto))
        Dim palabras As String = If(partes.Count = 0, "CERO", String.Join(" ", partes))
        Return palabras & " CON " & cents.ToString("00") & "/100"
    End Function

    ''' <summary>"UNO" before MIL/MILLONES is "UN" (VEINTIUNO → VEINTIUN).</summary>
    Private Function Apocope(ByVal s As String) As String
        If s.EndsWith("UNO") Then Return s.Substring(0, s.Length - 1)
        Return s
    End Function

    Private ZipTabla As DataTable

    ''' <summary>
    ''' Loads the Puerto Rico zip codes from AppDir\AimDefTable\PRZipCodes.json: an array of
    ''' {"zip": "00601", "municipio": "Adjuntas"} objects, or an object naming each town with
    ''' the list of its zips ({"Adjuntas": ["00601", "00631"]}). A missing or bad file leaves
    ''' the list empty.
    ''' </summary>
    Public Sub LoadPuertoRicoZipCodes()
        ZipTabla = New DataTable("PRZipCodes")
        ZipTabla.Columns.Add("Zip", GetType(String))
        ZipTabla.Columns.Add("Municipio", GetType(String))
        Try
            Dim archivo As String = Path.Combine(If(AppDir, ""), "AimDefTable", "PRZipCodes.json")
            If Not File.Exists(archivo) Then Exit Sub
            Dim raiz As Newtonsoft.Json.Linq.JToken = Newtonsoft.Json.Linq.JToken.Parse(File.ReadAllText(archivo))
            If TypeOf raiz Is Newtonsoft.Json.Linq.JArray Then
                For Each o As Newtonsoft.Json.Linq.JToken In raiz
                    Dim zip As String = CStr(If(o("zip"), o("Zip")))
                    Dim mun As String = CStr(If(If(o("municipio"), o("Municipio")), o("city")))
                    If zip <> "" Then ZipTabla.Rows.Add(zip, mun)
                Next
            Else
                For Each p As Newtonsoft.Json.Linq.JProperty In CType(raiz, Newtonsoft.Json.Linq.JObject).Properties()
                    For Each z As Newtonsoft.Json.Linq.JToken In p.Value
                        ZipTabla.Rows.Add(CStr(z), p.Name)
                    Next
                Next
            End If
        Catch ex As Exception
            ZipTabla.Rows.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the zip combo with the zips of the town named (accents and case ignored) and
    ''' returns how many there are.
    ''' </summary>
    Public Function FillZipCodes(ByVal combo As Object, ByVal municipio As String) As Integer
        If ZipTabla Is Nothing OrElse ZipTabla.Rows.Count = 0 Then LoadPuertoRicoZipCodes()
        Dim t As DataTable = ZipTabla.Clone()
        Dim buscado As String = QuitarAcentos(If(municipio, "")).Trim().ToUpperInvariant()
        For Each r As DataRow In ZipTabla.Rows
            If QuitarAcentos(CStr(r("Municipio"))).Trim().ToUpperInvariant() = buscado Then t.ImportRow(r)
        Next
        combo.DataSource = t
        combo.ValueMember = "Zip"
        combo.DisplayMember = "Zip"
        Return t.Rows.Count
    End Function

#End Region

#Region "Sistema"

    ''' <summary>
    ''' The Excel version the workbooks are written for: the workbook writer in use here writes
    ''' Office Open XML workbooks, the format of version 12 and later, so 16 (xlsx).
    ''' </summary>
    Public Function GetExcelVersion() As Integer
        Return 16
    End Function

    ''' <summary>
    ''' After an export fails: closes the workbook without saving and quits Excel, each failure
    ''' ignored (as when Excel never started or already went away), and clears both references.
    ''' </summary>
    Public Sub CerrarExcelSinSalvar(ByRef oBook As Microsoft.Office.Interop.Excel.Workbook, ByRef oExcel As Object)
        Try
            If oBook IsNot Nothing Then oBook.Close(False)
        Catch
        End Try
        oBook = Nothing
        Try
            If oExcel IsNot Nothing Then oExcel.quit()
        Catch
        End Try
        oExcel = Nothing
    End Sub

    ''' <summary>True when this computer has a network connection up.</summary>
    Public Function InternetAvialable() As Boolean
        Return Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable()
    End Function

    ''' <summary>The first IPv4 address of this computer other than the loopback, or "".</summary>
    Public Function GetIPv4Address() As String
        Try
            For Each a As Net.IPAddress In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
                If a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(a) Then Return a.ToString()
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Private ReadOnly Azar As New Random()

    ''' <summary>A random whole number from desde to hasta, both included.</summary>
    Public Function RandomNumber(ByVal desde As Integer, ByVal hasta As Integer) As Integer
        Return Azar.Next(desde, hasta + 1)
    End Function

    ''' <summary>Deletes a folder with everything in it; a folder that is not there is no error.</summary>
    Public Sub DeleteCompleteFolder(ByVal carpeta As String)
        Try
            If Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Teclado"

    Private ReadOnly AltCodigo As New Dictionary(Of Form, String)
    Private ReadOnly AcentoPendiente As New Dictionary(Of Form, Char)

    ''' <summary>
    ''' Lets the text boxes of the form take Alt codes typed on the numeric keypad (Alt+0241
    ''' gives ñ, Alt+164 gives ñ too), which this platform does not compose by itself.
    ''' </summary>
    Public Sub EnableAltCodeMenuFix(ByVal frm As Form, ByVal activar As Boolean)
        RemoveHandler frm.KeyDown, AddressOf AltCodigo_KeyDown
        RemoveHandler frm.KeyUp, AddressOf AltCodigo_KeyUp
        If Not activar Then Exit Sub
        frm.KeyPreview = True
        AddHandler frm.KeyDown, AddressOf AltCodigo_KeyDown
        AddHandler frm.KeyUp, AddressOf AltCodigo_KeyUp
    End Sub

    Private Sub AltCodigo_KeyDown(sender As Object, e As KeyEventArgs)
        Dim frm As Form = CType(sender, Form)
        If e.Alt AndAlso e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
            Dim s As String = ""
            AltCodigo.TryGetValue(frm, s)
            AltCodigo(frm) = s & (CInt(e.KeyCode) - CInt(Keys.NumPad0)).ToString()
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub AltCodigo_KeyUp(sender As Object, e As KeyEventArgs)
        Dim frm As Form = CType(sender, Form)
        Dim s As String = ""
        If e.KeyCode <> Keys.Menu OrElse Not AltCodigo.TryGetValue(frm, s) Then Exit Sub
        AltCodigo.Remove(frm)
        If s = "" OrElse s.Length > 4 Then Exit Sub
        ' With a leading 0 the code is of Windows-1252, without it of the old DOS page 437.
        Dim pagina As Encoding = Encoding.GetEncoding(If(s.StartsWith("0"), 1252, 437))
        Dim n As Integer = CInt(s) Mod 256
        If n = 0 Then Exit Sub
        InsertarTexto(frm, pagina.GetString({CByte(n)}))
        e.Handled = True
    End Sub

    Private Sub InsertarTexto(ByVal frm As Form, ByVal texto As String)
        Dim ctl As Control = frm.ActiveControl
        While TypeOf ctl Is ContainerControl AndAlso CType(ctl, ContainerControl).ActiveControl IsNot Nothing
            ctl = CType(ctl, ContainerControl).ActiveControl
        End While
        If TypeOf ctl Is TextBoxBase AndAlso Not CType(ctl, TextBoxBase).ReadOnly Then
            CType(ctl, TextBoxBase).SelectedText = texto
        End If
    End Sub

    ''' <summary>
    ''' The accent keys of the word processors in the form's text boxes: Ctrl+' then a vowel
    ''' gives á é í ó ú, Ctrl+Shift+; (Ctrl+:) then u gives ü, Ctrl+Shift+` (Ctrl+~) then n
    ''' gives ñ; Shift keeps the capital letter.
    ''' </summary>
    Public Sub EnableCtrlAccentShortcuts(ByVal frm As Form)
        frm.KeyPreview = True
        RemoveHandler frm.KeyDown, AddressOf Acento_KeyDown
        AddHandler frm.KeyDown, AddressOf Acento_KeyDown
    End Sub

    Private Sub Acento_KeyDown(sender As Object, e As KeyEventArgs)
        Dim frm As Form = CType(sender, Form)
        If e.Control AndAlso Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.OemQuotes : AcentoPendiente(frm) = "'"c : e.SuppressKeyPress = True : Exit Sub
                Case Keys.OemSemicolon : If e.Shift Then AcentoPendiente(frm) = ":"c : e.SuppressKeyPress = True : Exit Sub
                Case Keys.Oemtilde : If e.Shift Then AcentoPendiente(frm) = "~"c : e.SuppressKeyPress = True : Exit Sub
            End Select
        End If
        Dim acento As Char
        If Not AcentoPendiente.TryGetValue(frm, acento) Then Exit Sub
        If e.KeyCode = Keys.ShiftKey OrElse e.KeyCode = Keys.ControlKey Then Exit Sub
        AcentoPendiente.Remove(frm)
        Dim letra As Char = Char.ToLower(ChrW(e.KeyCode))
        Dim tabla As String = Nothing
        Select Case acento
            Case "'"c : tabla = "aáeéiíoóuú"
            Case ":"c : tabla = "uü"
            Case "~"c : tabla = "nñ"
        End Select
        Dim k As Integer = tabla.IndexOf(letra)
        If e.Control OrElse k < 0 OrElse k Mod 2 = 1 Then Exit Sub
        Dim r As Char = tabla(k + 1)
        InsertarTexto(frm, If(e.Shift, Char.ToUpper(r), r))
        e.SuppressKeyPress = True
    End Sub

#End Region

#Region "Contraseña de la compañía"

    ''' <summary>
    ''' The company password as it is kept in SysData.SenaC: each character's code is moved
    ''' by its position (so equal letters do not look equal) and written as 4 hex digits.
    ''' ConvAlfToPalabra turns it back for the comparison in Contrasena.
    ''' </summary>
    Public Function ConvPalabraToAlf(ByVal palabra As String) As String
        Dim sb As New StringBuilder
        Dim k As Integer = 0
        For Each ch As Char In If(palabra, "")
            k += 1
            sb.Append(((AscW(ch) + 7 * k) And &HFFFF).ToString("X4"))
        Next
        Return sb.ToString()
    End Function

    Public Function ConvAlfToPalabra(ByVal alf As String) As String
        Dim sb As New StringBuilder
        Dim s As String = If(alf, "")
        If s.Length Mod 4 <> 0 Then Return ""
        For k As Integer = 0 To s.Length \ 4 - 1
            Dim n As Integer
            If Not Integer.TryParse(s.Substring(k * 4, 4), NumberStyles.HexNumber, CultureInfo.InvariantCulture, n) Then Return ""
            sb.Append(ChrW((n - 7 * (k + 1)) And &HFFFF))
        Next
        Return sb.ToString()
    End Function

#End Region

End Module
