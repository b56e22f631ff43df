Imports ZenvaNor

' The rules of AimFunctions that the company, employee and cheque jobs rest on: stored dates
' (yyyyMMdd) against shown dates (MM/dd/yyyy), the cheque amount in words, the shown forms of
' social security, telephone and zip, and the database name made from a company name.
Public Class AimFunctionsTests

    <Fact>
    Public Sub DatesTurnBetweenShownAndStoredAndBadDatesAreRefused()
        ' FechaInvertE reads the shown date as MM/dd/yyyy and returns it as yyyyMMdd. For example,
        ' "03/15/2026" becomes "20260315".
        Assert.Equal("20260315", AimFunctions.FechaInvertE("03/15/2026"))
        Assert.Equal("20240229", AimFunctions.FechaInvertE("02/29/2024"))
        ' 2025 is not a leap year, so February 29 does not exist and the date is refused with an
        ' empty string rather than moved to another day.
        Assert.Equal("", AimFunctions.FechaInvertE("02/29/2025"))
        ' Any month above 12 is refused. In "15/03/2026" the 15 is read as the month, so a
        ' day-first date is refused too.
        Assert.Equal("", AimFunctions.FechaInvertE("13/01/2026"))
        Assert.Equal("", AimFunctions.FechaInvertE("15/03/2026"))
        ' An empty masked field, with only its slashes and blanks, gives an empty string instead
        ' of an error.
        Assert.Equal("", AimFunctions.FechaInvertEp("  /  /"))
        Assert.Equal("20261231", AimFunctions.FechaInvertEp("12/31/2026"))

        Assert.Equal("03/15/2026", AimFunctions.FechaInvertBackE("20260315"))
        Assert.Equal("", AimFunctions.FechaInvertBackE(""))
        Assert.Equal("", AimFunctions.FechaInvertBackE(DBNull.Value))
        ' A stored value that is not eight characters long comes back exactly as given, not as a
        ' shown date.
        Assert.Equal("2026031", AimFunctions.FechaInvertBackE("2026031"))
        ' Turning a date to its shown form and back again gives the same stored value.
        Assert.Equal("20260315", AimFunctions.FechaInvertE(AimFunctions.FechaInvertBackE("20260315")))

        Dim F As String = "031526"
        ' Setting tr to 255 before the call lets the next asserts show that a good date sets it to
        ' 0.
        Variables.tr = 255
        ' Six digits are read as MMddyy. For example, "031526" becomes "03/15/2026", so the
        ' two-digit year is put in the 2000s.
        AimFunctions.VerificarFecha(F)
        Assert.Equal("03/15/2026", F)
        Assert.Equal(0, CInt(Variables.tr))
        ' Eight digits are read as MMddyyyy. The year is kept as typed, so "01011995" becomes
        ' "01/01/1995".
        F = "01011995"
        AimFunctions.VerificarFecha(F)
        Assert.Equal("01/01/1995", F)
        ' February 30 is not a real date. The text is left as typed and tr becomes 255, which
        ' marks the date as refused.
        F = "02302026"
        AimFunctions.VerificarFecha(F)
        Assert.Equal("02302026", F)
        Assert.Equal(255, CInt(Variables.tr))
        ' Four digits are too few to make a date, so tr is still 255 afterwards.
        F = "0315"
        AimFunctions.VerificarFecha(F)
        Assert.Equal(255, CInt(Variables.tr))
    End Sub

    <Fact>
    Public Sub ChequeAmountsInSpanishWords()
        ' The whole part is written in words and the cents as two digits over 100. For example,
        ' 0.5 gives "CERO CON 50/100".
        Assert.Equal("CERO CON 50/100", AimFunctions.CantToPalabra("0.5"))
        Assert.Equal("UNO CON 00/100", AimFunctions.CantToPalabra("1"))
        Assert.Equal("QUINCE CON 00/100", AimFunctions.CantToPalabra("15"))
        Assert.Equal("VEINTE CON 00/100", AimFunctions.CantToPalabra("20"))
        ' From 21 to 29 the number is one word (VEINTIUNO). From 31 upward the tens and units are
        ' joined with "Y".
        Assert.Equal("VEINTIUNO CON 00/100", AimFunctions.CantToPalabra("21"))
        Assert.Equal("TREINTA CON 00/100", AimFunctions.CantToPalabra("30"))
        Assert.Equal("TREINTA Y UNO CON 00/100", AimFunctions.CantToPalabra("31"))
        Assert.Equal("NOVENTA Y NUEVE CON 99/100", AimFunctions.CantToPalabra("99.99"))
        ' One hundred alone is CIEN. With anything after it, it becomes CIENTO, as in 101.
        Assert.Equal("CIEN CON 00/100", AimFunctions.CantToPalabra("100"))
        Assert.Equal("CIENTO UNO CON 00/100", AimFunctions.CantToPalabra("101"))
        ' Five hundred, seven hundred and nine hundred have their own forms (QUINIENTOS,
        ' SETECIENTOS, NOVECIENTOS) rather than a number followed by CIENTOS.
        Assert.Equal("QUINIENTOS CON 00/100", AimFunctions.CantToPalabra("500"))
        Assert.Equal("SETECIENTOS SETENTA Y SIETE CON 07/100", AimFunctions.CantToPalabra("777.07"))
        Assert.Equal("NOVECIENTOS CON 00/100", AimFunctions.CantToPalabra("900"))
        ' A thousand is MIL, with no UN in front. A million is UN MILLON, and from two million up
        ' it becomes MILLONES.
        Assert.Equal("MIL CON 00/100", AimFunctions.CantToPalabra("1000"))
        Assert.Equal("MIL UNO CON 00/100", AimFunctions.CantToPalabra("1001"))
        Assert.Equal("MIL DOSCIENTOS TREINTA Y CUATRO CON 56/100", AimFunctions.CantToPalabra("1234.56"))
        ' Before MIL or MILLONES, a word that ends in UNO is shortened to UN. For example, 21000
        ' gives VEINTIUN MIL and 201000 gives DOSCIENTOS UN MIL.
        Assert.Equal("VEINTIUN MIL CON 00/100", AimFunctions.CantToPalabra("21000"))
        Assert.Equal("CIEN MIL CON 00/100", AimFunctions.CantToPalabra("100000"))
        Assert.Equal("DOSCIENTOS UN MIL CON 00/100", AimFunctions.CantToPalabra("201000"))
        Assert.Equal("UN MILLON CON 00/100", AimFunctions.CantToPalabra("1000000"))
        Assert.Equal("UN MILLON UNO CON 00/100", AimFunctions.CantToPalabra("1000001"))
        Assert.Equal("DOS MILLONES TRESCIENTOS MIL CON 00/100", AimFunctions.CantToPalabra("2300000"))
        Assert.Equal("VEINTIUN MILLONES CON 00/100", AimFunctions.CantToPalabra("21000000"))
        ' Cents are rounded half away from zero, the way the payroll rounds.
        Assert.Equal("DIEZ CON 01/100", AimFunctions.CantToPalabra("10.005"))
        ' 10.999 rounds to 11.00, so the rounded cents carry into the whole part and it is written
        ' as ONCE.
        Assert.Equal("ONCE CON 00/100", AimFunctions.CantToPalabra("10.999"))
        ' A number can be passed as well as a string. For example, 1234.5 gives 50 cents.
        Assert.Equal("MIL DOSCIENTOS TREINTA Y CUATRO CON 50/100", AimFunctions.CantToPalabra(1234.5))
        ' What the cheque prints as a blank line.
        Assert.Equal("#Error#", AimFunctions.CantToPalabra("abc"))
        ' Negative amounts, empty text and amounts of a thousand million or more give #Error#,
        ' just like text that is not a number.
        Assert.Equal("#Error#", AimFunctions.CantToPalabra("-5"))
        Assert.Equal("#Error#", AimFunctions.CantToPalabra(""))
        Assert.Equal("#Error#", AimFunctions.CantToPalabra("1000000000"))
    End Sub

    <Fact>
    Public Sub SocialSecurityTelephoneAndZipAreShownInTheirForms()
        ' Nine digits are split 3-2-4. Input that is already split comes back the same, and any
        ' other length is returned unchanged.
        Assert.Equal("123-45-6789", AimFunctions.SSFormatE("123456789"))
        Assert.Equal("123-45-6789", AimFunctions.SSFormatE("123-45-6789"))
        Assert.Equal("12345678", AimFunctions.SSFormatE("12345678"))
        ' SSFormatP splits nine digits 2-7 rather than 3-2-4.
        Assert.Equal("66-0123456", AimFunctions.SSFormatP("660123456"))
        Assert.Equal("66-0123456", AimFunctions.SSFormatP("66-0123456"))

        ' The second argument picks the form: 0 puts the area code in parentheses and 1 joins the
        ' parts with dashes. Punctuation in the input is ignored.
        Assert.Equal("(787) 555-1234", AimFunctions.FormatTel("7875551234", 0))
        Assert.Equal("(787) 555-1234", AimFunctions.FormatTel("(787)-555-1234", 0))
        Assert.Equal("787-555-1234", AimFunctions.FormatTel("7875551234", 1))
        ' A seven-digit number has no area code and is shown as 3-4. An empty telephone mask gives
        ' an empty string.
        Assert.Equal("555-1234", AimFunctions.FormatTel("5551234", 0))
        Assert.Equal("", AimFunctions.FormatTel("(   )-   -    ", 0))
        Assert.Equal("7875551234", AimFunctions.FormatTelClean("(787) 555-1234"))

        Dim Z As Object = "007251234"
        ' ZipChange returns nine digits as 5-4 and also writes that value back into the variable
        ' passed to it.
        Assert.Equal("00725-1234", AimFunctions.ZipChange(Z))
        Assert.Equal("00725-1234", CStr(Z))
        Assert.Equal("00725", AimFunctions.ZipChange("00725"))
        Dim S As Object = "00725-1234"
        ' ZipSeparate returns the first five digits and leaves the four after the dash in
        ' Variables.b1.
        Assert.Equal("00725", AimFunctions.ZipSeparate(S))
        Assert.Equal("1234", CStr(Variables.b1))
    End Sub

    <Fact>
    Public Sub CompanyNamesBecomeSafeDatabaseNames()
        ' Accented letters become their plain forms, punctuation is dropped, and the spaces
        ' between words become single underscores.
        Assert.Equal("Mi_Compania_Inc", AimFunctions.CleanCompanyName("Mi Compañía, Inc."))
        Assert.Equal("Cafe_Pan", AimFunctions.CleanCompanyName("  Café & Pan  "))
        Assert.Equal("Penuelas_Bakery_DROP", AimFunctions.CleanCompanyName("Peñuelas `Bakery`; DROP"))
        Assert.DoesNotContain("`", AimFunctions.CleanCompanyName("a`b'c""d;e"))
        ' Quotes and semicolons between letters each leave one underscore, so none of them reach
        ' the database name.
        Assert.Equal("a_b_c_d_e", AimFunctions.CleanCompanyName("a`b'c""d;e"))
        ' If nothing usable is left, or the input is Nothing, the result is an empty string.
        Assert.Equal("", AimFunctions.CleanCompanyName("¡¿ ?!"))
        Assert.Equal("", AimFunctions.CleanCompanyName(Nothing))
        ' 40 x, a space and 40 y make 81 characters. The name is cut to 64: 40 x, an underscore
        ' and 23 y.
        Dim Largo As String = AimFunctions.CleanCompanyName(New String("x"c, 40) & " " & New String("y"c, 40))
        Assert.Equal(64, Largo.Length)
        Assert.False(Largo.EndsWith("_"))
        ' The converter names the database after the file: "Panadería 2026.nmd".
        Assert.Equal("Panaderia_2026", AimFunctions.CleanCompanyName(IO.Path.GetFileNameWithoutExtension("Panadería 2026.nmd")))
    End Sub

End Class
