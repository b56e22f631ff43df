Partial Module PrintForms

    ''' <summary>
    ''' Produces one printed value for a check layout field. The field caption in f picks a
    ''' source, and the text is built into the shared Cadena from one of three places: the first row
    ''' of DatosNominaCheque, the company record in SysDatos, or the address and date values already
    ''' placed in valor5 through valor14. The caller must set f and fill DatosNominaCheque and
    ''' those valor fields before each call, which prints exactly one field. Most amount fields come
    ''' in two forms: a short tag prints only the number, and a long caption prints a label before
    ''' it. An empty result prints nothing, and any exception is caught and logged, so one bad field
    ''' does not stop the rest of the check.
    ''' </summary>
    Public Sub getTransPorEmpleadoCk()


        Try

            ' Without a check row nothing is printed at all, not even the company or address
            ' fields that don't need the row.
            If DatosNominaCheque Is Nothing OrElse DatosNominaCheque.Rows.Count = 0 Then Exit Sub

            Dim ro As DataRow
            ' Only the first row is read, so the caller must load the current check's row first;
            ' any further rows are ignored.
            ro = DatosNominaCheque.Rows(0)

            ' Cadena is shared module state. Clearing it here means a caption that matches no
            ' Case, or a case that sets nothing, leaves it empty and the print step is skipped.
            ' Without the reset, the previous field's text would be printed again.
            Cadena = ""

            ' Captions are matched exactly, including runs of dashes, spaces, accents and sample
            ' numbers. A layout caption changed by even one character no longer matches, and that
            ' field silently prints nothing.
            Select Case f
                Case "Compañía:"
                    ' Company name, address lines, city, country and zip come from SysDatos rather
                    ' than from the check row, so they are the same on every check.
                    Cadena = SysDatos.sNombrePat

                Case "Compañía Dir1"
                    Cadena = SysDatos.sDir1P
                Case "Compañía Dir2"
                    Cadena = SysDatos.sDir2P
                Case "Compañía Ciudad"
                    Cadena = SysDatos.sCiudadP
                Case "Compañía Pais"
                    Cadena = SysDatos.sPaisP
                Case "Compañía Zip"

                    ' The stored zip is passed through ZipChange, and whatever that returns is
                    ' what prints.
                    Cadena = SysDatos.sZipP

                    Cadena = ZipChange(Cadena)

                Case "Departamento--------"

                    ' Row columns are read straight into Cadena. A missing column or a value that
                    ' can't convert raises an exception, which the Catch below logs, and the field
                    ' is left unprinted.
                    Cadena = ro.Item("DepartamentoNM")
                Case "Proyecto------------"
                    Cadena = ro.Item("ProyectoNM")
                    ' The marker "&SNP" in ProyectoNM is blanked, so the empty Cadena skips
                    ' printing instead of showing the marker.
                    If Cadena = "&SNP" Then
                        Cadena = ""
                    End If
                Case "Categoría-----------"
                    Cadena = ro.Item("CategoriaNM")

                    ' Likewise, "&SNC" in CategoriaNM becomes an empty field that is not printed.
                    If Cadena = "&SNC" Then
                        Cadena = ""
                    End If
                Case "Entidad-------------"
                    Cadena = ro.Item("EntidadNM")

                Case "Fecha Ck"
                    ' The check date prefers valor5 and falls back to valor6 only when valor5 is
                    ' empty.
                    Cadena = valor5
                    If valor5 = "" Then Cadena = valor6

                Case "FechaNom"
                    Cadena = ro.Item("FechaNm")
                    ' FechaNm is passed through FechaInvertBackE and printed exactly as that
                    ' function returns it.
                    Cadena = FechaInvertBackE(Cadena)
                Case "Período Termina en mm/dd/yy"
                    Cadena = ro.Item("FechaNm")
                    Cadena = FechaInvertBackE(Cadena)
                    ' The same converted date as the FechaNom field, with the prefix text joined
                    ' in front.
                    Cadena = "Período Termina en " & Cadena

                Case "Código Empleado  - - - - - - - -"
                    Cadena = ro.Item("CodigoNm")

                Case "Nombre Empleado  - - - - - - - -"
                    ' The name is built from Nombre, the optional Inicial, ApellidoPat and the
                    ' optional ApellidoMat, each part followed by a space. For Nombre "A", Inicial
                    ' "", ApellidoPat "C" and ApellidoMat "", this gives "A C ", and the Trim
                    ' below yields "A C".
                    Cadena = ro.Item("Nombre") & " "
                    If ro.Item("Inicial") <> "" Then
                        Cadena = Cadena & Trim(ro.Item("Inicial")) & " "
                    End If
                    Cadena = Cadena & ro.Item("ApellidoPat") & " "

                    If ro.Item("ApellidoMat") <> "" Then
                        Cadena = Cadena & Trim(ro.Item("ApellidoMat"))
                    End If

                    ' Trim drops the trailing space left after ApellidoPat when ApellidoMat is
                    ' empty.
                    Cadena = Trim(Cadena)

                Case "DireccionToda"

                    ' The whole address is one string broken with vbCr. Line one is valor9.
                    ' Line two is valor10 with a leading space, added only when valor10 has text.
                    ' The last line is valor11, valor12 and valor13 joined by spaces, so with
                    ' valor10 empty the block has two lines.
                    Cadena = valor9 & vbCr
                    If valor10 <> "" Then
                        Cadena = Cadena & " " & valor10 & vbCr
                    End If
                    Cadena = Cadena & valor11 & " " & valor12 & " " & valor13
                Case "Dirección #1 - - - - - - - - -"
                    ' The single address parts print the same valor9 to valor13 values used by
                    ' DireccionToda; valor14 fills the social security field.
                    Cadena = valor9

                Case "Dirección #2 - - - - - - - - -"
                    Cadena = valor10
                Case "Ciudad- - - - -"
                    Cadena = valor11
                Case "País- - - - - -"
                    Cadena = valor12
                Case "Zip Code-"
                    Cadena = valor13
                Case "SEG SOCIAL-"
                    Cadena = valor14
                Case "Cantidad Alfabética"
                    ' TotalNeto is passed through CantToPalabra. When that returns "#Error#", the
                    ' field is cleared and nothing prints on the amount-in-words line.
                    Cadena = ro.Item("TotalNeto")

                    Cadena = CantToPalabra(Cadena)
                    If Cadena = "#Error#" Then
                        Cadena = ""
                    End If
                Case "100,000.cn"  'cantidad numerica
                    ' Both numeric amount captions print TotalNetoNom as stored, without the
                    ' FormatNumber call the other amount fields use.
                    Cadena = ro.Item("TotalNetoNom")

                Case "Cantidad Numérica"  'cantidad numerica
                    Cadena = ro.Item("TotalNetoNom")
                Case "Número Ck"    'Número de Cheque
                    ' NumeroCheque comes from the row, while the "Num Ck" caption further down
                    ' prints valor7 instead.
                    Cadena = ro.Item("NumeroCheque")
                Case "Comentario Adicional"
                    ' Comment fields copy the row's text columns unchanged; an empty comment
                    ' leaves Cadena empty and prints nothing.
                    Cadena = ro.Item("ComentarioAdic")

                Case "Comentario Comisiones"
                    Cadena = ro.Item("ComComisio")
                Case "Comentario Vac"
                    Cadena = ro.Item("ComVacacio")
                Case "Comentario Enf"
                    Cadena = ro.Item("ComEnferme")
                Case "Comentario Mat"
                    Cadena = ro.Item("ComMaterni")
                Case "Comentario Bon"
                    Cadena = ro.Item("ComBonoNav")
                Case "Comentario Ded Adic 1"
                    Cadena = ro.Item("ComDedAdic1")

                Case "Comentario Ded Adic 2"
                    Cadena = ro.Item("ComDedAdic2")

                Case "Comentario Ded Adic 3"
                    Cadena = ro.Item("ComDedAdic3")

                Case "Comentario Ded Adic 4"
                    Cadena = ro.Item("ComDedAdic4")

                Case "Comentario Ded Adic 5"
                    Cadena = ro.Item("ComDedAdic5")

                Case "Comentario Ded Fija 1"
                    Cadena = ro.Item("ComDedFija1")

                Case "Comentario Ded Fija 2"
                    Cadena = ro.Item("ComDedFija2")

                Case "Comentario Ded Fija 3"
                    Cadena = ro.Item("ComDedFija3")

                Case "Comentario Fondo de Retiro"
                    Cadena = ro.Item("ComFondoRet")
                Case "Comentario Plan Cual 1"
                    Cadena = ro.Item("ComPlanCua1")
                Case "Comentario Plan Cual 2"
                    Cadena = ro.Item("ComPlanCua2")
                Case "Comentario Plan No Cual"
                    Cadena = ro.Item("ComPlanNoC1")

                Case "Comentario PTb 1"
                    Cadena = ro.Item("ComPagoTri1")
                Case "Comentario PTb 2"
                    Cadena = ro.Item("ComPagoTri2")
                Case "Comentario PTb 3"
                    Cadena = ro.Item("ComPagoTri3")

                Case "Comentario PNTb 1"
                    Cadena = ro.Item("ComPagNTri1")
                Case "Comentario PNTb 2"
                    Cadena = ro.Item("ComPagNTri2")
                Case "Comentario GastReemb"
                    Cadena = ro.Item("ComGastosReemb")
                Case "Comentario Prop"
                    Cadena = ro.Item("ComPropinas")
                ' Hour fields use FormatNumber with two decimals and the current culture's group
                ' separator, so a stored 120.5 prints "120.50". The long captions print a label
                ' whose dash padding differs from the caption text itself.
                Case "120.00hs"
                    Cadena = FormatNumber(ro.Item("HrsSencillas0"), 2)
                Case "Horas Sencillas----: 120.00"
                    Cadena = "Horas Sencillas---: " & FormatNumber(ro.Item("HrsSencillas0"), 2)
                Case "120.0hs1"
                    Cadena = FormatNumber(ro.Item("HrsSencillas1"), 2)
                Case "Horas Sencillas1---: 120.00"
                    Cadena = "Horas Sencillas1--: " & FormatNumber(ro.Item("HrsSencillas1"), 2)
                Case "240.00hd"
                    Cadena = FormatNumber(ro.Item("HrsDobles0"), 2)
                Case "Horas Dobles-------: 130.00"
                    Cadena = "Horas Dobles------: " & FormatNumber(ro.Item("HrsDobles0"), 2)
                Case "240.0hd1"
                    Cadena = FormatNumber(ro.Item("HrsDobles1"), 2)
                Case "Horas Dobles1------: 130.00"
                    Cadena = "Horas Dobles1-----: " & FormatNumber(ro.Item("HrsDobles1"), 2)
                Case "240.0hm0"
                    ' The "240.0hm0" tag and the "Dobles Meal" caption read HrsDobles1, the same
                    ' column as "240.0hd1". Likewise, "240.0hm2" and the "Meal Time 1½" caption
                    ' read HrsTMedio1, the same column as "140.0t½1".
                    Cadena = FormatNumber(ro.Item("HrsDobles1"), 2)
                Case "Horas Dobles Meal--: 132.00"
                    Cadena = "Horas Dobles MTime: " & FormatNumber(ro.Item("HrsDobles1"), 2)
                Case "Horas Tiempo ½-----: 140.00"
                    Cadena = "Horas Tiempo ½--: " & FormatNumber(ro.Item("HrsTMedio0"), 2)
                Case "140.0t½1"
                    Cadena = FormatNumber(ro.Item("HrsTMedio1"), 2)
                Case "Horas Tiempo ½-1---: 140.00"
                    Cadena = "Horas Tiempo ½--: " & FormatNumber(ro.Item("HrsTMedio1"), 2)
                Case "240.0hm2"
                    Cadena = FormatNumber(ro.Item("HrsTMedio1"), 2)

                Case "Horas Meal Time 1½-: 135.00"
                    Cadena = "Horas Meal Time 1½-: " & FormatNumber(ro.Item("HrsTMedio1"), 2)
                Case "122.00hv"
                    Cadena = FormatNumber(ro.Item("HrsVac"), 2)

                Case "Horas Vac: 122.0000"
                    Cadena = "Horas Vacaciones: " & FormatNumber(ro.Item("HrsVac"), 2)

                Case "124.00he"
                    Cadena = FormatNumber(ro.Item("HrsEnf"), 2)

                Case "Horas Enf: 124.0000"
                    Cadena = "Horas Enfermedad: " & FormatNumber(ro.Item("HrsEnf"), 2)

                Case "126.00hm"
                    Cadena = FormatNumber(ro.Item("HrsMat"), 2)

                Case "Horas Mat: 126.0000"
                    Cadena = "Horas Maternidad: " & FormatNumber(ro.Item("HrsMat"), 2)

                Case "001.00000"
                    ' Rate fields follow the same pattern. The captions show five decimals, but
                    ' FormatNumber with 2 prints only two, so 1.23456 prints "1.23".
                    Cadena = FormatNumber(ro.Item("TipoHra1"), 2)

                Case "Tipo p/Hora 1--: 001.00000"
                    Cadena = "Tipo p/Hora 1--: " & FormatNumber(ro.Item("TipoHra1"), 2)
                Case "001.0000a"
                    Cadena = FormatNumber(ro.Item("TipoHra1a"), 2)
                Case "Tipo p/Hora 1--: 001.0000a"
                    Cadena = "Tipo p/Hora 1a-: " & FormatNumber(ro.Item("TipoHra1a"), 2)
                Case "002.00000"
                    Cadena = FormatNumber(ro.Item("TipoHra2"), 2)
                Case "Tipo p/Hora 2--: 002.00000"
                    Cadena = "Tipo p/Hora 2--: " & FormatNumber(ro.Item("TipoHra2"), 2)
                Case "002.0000a"
                    Cadena = FormatNumber(ro.Item("TipoHra2a"), 2)
                Case "Tipo p/Hora 2--: 002.0000a"
                    Cadena = "Tipo p/Hora 2a-: " & FormatNumber(ro.Item("TipoHra2a"), 2)
                Case "003.00000"
                    Cadena = FormatNumber(ro.Item("TipoHra3"), 2)
                Case "Tipo p/Hora 3--: 003.00000"
                    Cadena = "Tipo p/Hora 3--: " & FormatNumber(ro.Item("TipoHra3"), 2)
                Case "003.0000a"
                    Cadena = FormatNumber(ro.Item("TipoHra3a"), 2)
                Case "Tipo p/Hora 3--: 003.0000a"
                    Cadena = "Tipo p/Hora 3a-: " & FormatNumber(ro.Item("TipoHra3a"), 2)
                Case "100,000.ts" 'Total sencillo0
                    ' Earnings totals per hour type come in pairs: a short tag that prints the
                    ' bare number and a labeled caption with "$ " before the amount.
                    Cadena = FormatNumber(ro.Item("TotalSencillo0"), 2)
                Case "Total Sencillo----$100,000.00"
                    Cadena = "Total Sencillo----$ " & FormatNumber(ro.Item("TotalSencillo0"), 2)
                Case "100,00.ts1" 'Total Sencillo1
                    Cadena = FormatNumber(ro.Item("TotalSencillo1"), 2)
                Case "Total Sencillo1---$100,000.00"

                    Cadena = "Total Sencillo1---$ " & FormatNumber(ro.Item("TotalSencillo1"), 2)
                Case "100,000.td"    'Total Doble 0
                    Cadena = FormatNumber(ro.Item("TotalDoble0"), 2)
                Case "Total Doble-------$200,000.00"

                    Cadena = "Total Doble-------$ " & FormatNumber(ro.Item("TotalDoble0"), 2)
                Case "100,00.td1"    'Total Doble 1
                    Cadena = FormatNumber(ro.Item("TotalDoble1"), 2)
                Case "Total Doble1------$200,000.00"

                    Cadena = "Total Doble1------$ " & FormatNumber(ro.Item("TotalDoble1"), 2)

                Case "100,00.tdm" 'Total Doble 1 Meal Time
                    ' The meal-time double total prints TotalDoble1, the same value as
                    ' "100,00.td1"; the meal-time half total likewise reuses TotalMedio1.
                    Cadena = FormatNumber(ro.Item("TotalDoble1"), 2)
                Case "Total Doble MTime-$200,111.00"
                    Cadena = "Total Doble M Time$ " & FormatNumber(ro.Item("TotalDoble1"), 2)
                Case "100,000.t½"    'Total Tiempo Medio 0
                    Cadena = FormatNumber(ro.Item("TotalMedio0"), 2)
                Case "Total Tiempo ½--$150,000.00"

                    Cadena = "Total Tiempo ½--$ " & FormatNumber(ro.Item("TotalMedio0"), 2)
                Case "100,00.t½1"    'Total Tiempo Medio 1
                    Cadena = FormatNumber(ro.Item("TotalMedio1"), 2)
                Case "Total Tiempo ½-1$150,000.00"

                    Cadena = "Total Tiempo ½1-$ " & FormatNumber(ro.Item("TotalMedio1"), 2)

                Case "100,00.t½m"    'Total Tiempo Medio 1 Meal Time
                    Cadena = FormatNumber(ro.Item("TotalMedio1"), 2)
                Case "Total Tiempo½ MT $150,333.00"

                    Cadena = "Total Tiempo 1½ MTime-$ " & FormatNumber(ro.Item("TotalMedio1"), 2)
                Case "100,000.su" 'Sueldos

                    ' The wage amount is the sum of SueldosSem, SueldoBSem, SueldoQui and
                    ' SueldoMen, each turned into a Double by Val. For values 500, 0, 0 and 0 it
                    ' prints "500.00".
                    valcal = Val(ro.Item("SueldosSem")) + Val(ro.Item("SueldoBSem")) + Val(ro.Item("SueldoQui")) + Val(ro.Item("SueldoMen"))
                    Cadena = FormatNumber(valcal, 2)
                Case "Sueldos------------$100,000.00"
                    valcal = Val(ro.Item("SueldosSem")) + Val(ro.Item("SueldoBSem")) + Val(ro.Item("SueldoQui")) + Val(ro.Item("SueldoMen"))
                    ' The labeled version repeats the same sum, so both forms always print the
                    ' same amount.
                    Cadena = "Sueldos-------------$" & FormatNumber(valcal, 2)
                Case "100,000.co" 'Comisiones
                    ' Commissions, vacation, sickness and bonus pay each print their own column,
                    ' with no arithmetic applied.
                    Cadena = FormatNumber(ro.Item("Comisiones"), 2)
                Case "Comisiones--------$100,000.00"

                    Cadena = "Comisiones----------$" & FormatNumber(ro.Item("Comisiones"), 2)

                Case "100,000.va" 'Vacaciones
                    Cadena = FormatNumber(ro.Item("Vacaciones"), 2)
                Case "Vacaciones--------$100,000.00"
                    Cadena = "Vacaciones---------$" & FormatNumber(ro.Item("Vacaciones"), 2)

                Case "100,000.en" 'Enfermedad
                    Cadena = FormatNumber(ro.Item("Enfermedad"), 2)
                Case "Enfermedad--------$100,000.00"

                    Cadena = "Enfermedad--------$" & FormatNumber(ro.Item("Enfermedad"), 2)
                Case "100,000.bo" 'Bono
                    Cadena = FormatNumber(ro.Item("BonoNavidad"), 2)
                Case "Bono Navidad------$100,000.00"

                    Cadena = "Bono Navidad------$" & FormatNumber(ro.Item("BonoNavidad"), 2)
                Case "Porc%"
                    ' PorcientoBon is divided by 100 before formatting, so a stored 600 prints
                    ' "6.00" and a stored 5 prints "0.05".
                    valcal = ro.Item("PorcientoBon") / 100
                    Cadena = FormatNumber(valcal, 2)
                Case "Porciento Bono---- 0000%"
                    valcal = ro.Item("PorcientoBon") / 100
                    Cadena = "Porciento Bono----" & FormatNumber(valcal, 2)

                Case "100,000.mx" 'MaxSS
                    ' MaxSS prints as a two-decimal amount under the bonus captions.
                    Cadena = FormatNumber(ro.Item("MaxSS"), 2)
                Case "Máximo Sal Bono-$100,000.00" 'MaxSS
                    Cadena = "Maximo Sal Bono---$" & FormatNumber(ro.Item("MaxSS"), 2)
                Case "100,000.ma" 'Maternidad
                    Cadena = FormatNumber(ro.Item("Maternidad"), 2)
                Case "Maternidad---------$100,000.00"
                    Cadena = "Maternidad---------$" & FormatNumber(ro.Item("Maternidad"), 2)
                Case "100,000.Tp" 'Total de Pagos
                    ' TotalPagos, PagoTrib1 to PagoTrib3, Propinas and PropinasNS are each read
                    ' from their own column; none of them is derived from the others here.
                    Cadena = FormatNumber(ro.Item("TotalPagos"), 2)
                Case "Total de Pagos----$100,000.00"

                    Cadena = "Total de Pagos----$" & FormatNumber(ro.Item("TotalPagos"), 2)

                Case "100,00.Pt1"    'Pago Tributable 1
                    Cadena = FormatNumber(ro.Item("PagoTrib1"), 2)
                Case "Pago Tributable1--$100,000.00"

                    Cadena = "Pago Tributable1--$" & FormatNumber(ro.Item("PagoTrib1"), 2)

                Case "100,00.Pt2"    'Pago Tributable 2
                    Cadena = FormatNumber(ro.Item("PagoTrib2"), 2)
                Case "Pago Tributable2--$100,000.00"

                    Cadena = "Pago Tributable2--$" & FormatNumber(ro.Item("PagoTrib2"), 2)

                Case "100,00.Pt3"    'Pago Tributable 3
                    Cadena = FormatNumber(ro.Item("PagoTrib3"), 2)
                Case "Pago Tributable3--$100,000.00"

                    Cadena = "Pago Tributable3--$" & FormatNumber(ro.Item("PagoTrib3"), 2)

                Case "100,00.Pro"    'Propinas
                    Cadena = FormatNumber(ro.Item("Propinas"), 2)
                Case "Propinas-----------$100,000.00"

                    Cadena = "Propinas-----------$" & FormatNumber(ro.Item("Propinas"), 2)

                Case "100,00.Pns" 'Prop. No Sumadas
                    Cadena = FormatNumber(ro.Item("PropinasNS"), 2)

                Case "Prop. No Sumadas---$100,000.00"

                    Cadena = "Prop. No Sumadas---$" & FormatNumber(ro.Item("PropinasNS"), 2)

                Case "100,00.SSr"    'Seguro Social Retenido
                    ' Social security withheld is DedSegSoc plus DedMedicare. Math.Round with its
                    ' default rule rounds halves to even, so 62.125 becomes 62.12 before
                    ' FormatNumber adds the separators.
                    valcal = Val(ro.Item("DedSegSoc")) + Val(ro.Item("DedMedicare"))
                    Amt = Math.Round(valcal, 2)

                    Cadena = FormatNumber(Amt, 2)

                Case "Seg. Social Ret---$100,000.00"
                    valcal = Val(ro.Item("DedSegSoc")) + Val(ro.Item("DedMedicare"))
                    ' Same sum and rounding as the short tag, with the label in front.
                    Amt = Math.Round(valcal, 2)

                    Cadena = "Seg. Social Ret---$" & FormatNumber(Amt, 2)

                Case "100,00.ITr"    'Income Tax Retenido
                    ' The withholdings DedIncTax, DedIncapac and DedSegChof print as stored, each
                    ' in a bare and a labeled form.
                    Cadena = FormatNumber(ro.Item("DedIncTax"), 2)
                Case "Income Tax Ret----$100,000.00"

                    Cadena = "Income Tax Ret---$" & FormatNumber(ro.Item("DedIncTax"), 2)

                Case "100,00.inc"    'Incapacidad Retenido

                    Cadena = FormatNumber(ro.Item("DedIncapac"), 2)

                Case "Incapacidad Ret---$100,000.00"
                    Cadena = "Incapacidad Ret---$" & FormatNumber(ro.Item("DedIncapac"), 2)
                Case "100,00.sch"    'ded Seg. Chof.
                    Cadena = FormatNumber(ro.Item("DedSegChof"), 2)
                Case "Seg Choferil Ret--$100,000.00"

                    Cadena = "Seg Choferil Ret--$" & FormatNumber(ro.Item("DedSegChof"), 2)

                Case "100,00.Da1" 'Ded Adic 1
                    ' The additional and fixed deduction fields map one to one onto DedAdic1 to
                    ' DedAdic5 and DedFija1 to DedFija3.
                    Cadena = FormatNumber(ro.Item("DedAdic1"), 2)

                Case "Ded Adicional 1---$100,000.00"

                    Cadena = "Ded Adicional 1---$" & FormatNumber(ro.Item("DedAdic1"), 2)

                Case "100,00.Da2" 'Ded Adic 2
                    Cadena = FormatNumber(ro.Item("DedAdic2"), 2)
                Case "Ded Adicional 2---$100,000.00"

                    Cadena = "Ded Adicional 2---$" & FormatNumber(ro.Item("DedAdic2"), 2)

                Case "100,00.Da3" 'Ded Adic 3
                    Cadena = FormatNumber(ro.Item("DedAdic3"), 2)
                Case "Ded Adicional 3---$100,000.00"

                    Cadena = "Ded Adicional 3---$" & FormatNumber(ro.Item("DedAdic3"), 2)

                Case "100,00.Da4" 'Ded Adic 4
                    Cadena = FormatNumber(ro.Item("DedAdic4"), 2)
                Case "Ded Adicional 4---$100,000.00"

                    Cadena = "Ded Adicional 4---$" & FormatNumber(ro.Item("DedAdic4"), 2)

                Case "100,00.Da5" 'Ded Adic 5
                    Cadena = FormatNumber(ro.Item("DedAdic5"), 2)
                Case "Ded Adicional 5---$100,000.00"

                    Cadena = "Ded Adicional 5---$" & FormatNumber(ro.Item("DedAdic5"), 2)

                Case "100,00.Df1"    'Ded. Fija 1
                    Cadena = FormatNumber(ro.Item("DedFija1"), 2)
                Case "Deducción Fija 1--$100,000.00"

                    Cadena = "Deducción Fija 1--$" & FormatNumber(ro.Item("DedFija1"), 2)

                Case "100,00.Df2"    'Ded. Fija 2
                    Cadena = FormatNumber(ro.Item("DedFija2"), 2)
                Case "Deducción Fija 2--$100,000.00"

                    Cadena = "Deducción Fija 2--$" & FormatNumber(ro.Item("DedFija2"), 2)

                Case "100,00.Df3"    'Ded. Fija 3
                    Cadena = FormatNumber(ro.Item("DedFija3"), 2)
                Case "Deducción Fija 3--$100,000.00"

                    Cadena = "Deducción Fija 3--$" & FormatNumber(ro.Item("DedFija3"), 2)

                Case "100,00.FdR"    'Fondo de Retiro

                    ' FondoRetiro, DPlanCual1, DPlanCual2 and DPlanNoCua each print only their own
                    ' column.
                    Cadena = FormatNumber(ro.Item("FondoRetiro"), 2)
                Case "Fondo de Retiro---$100,000.00"
                    Cadena = "Fondo de Retiro---$" & FormatNumber(ro.Item("FondoRetiro"), 2)

                Case "100,00.Pc1"    'Plan Cualificado 1
                    Cadena = FormatNumber(ro.Item("DPlanCual1"), 2)
                Case "Plan Cualificado1-$100,000.00"
                    Cadena = "Plan Cualificado1-$" & FormatNumber(ro.Item("DPlanCual1"), 2)

                Case "100,00.Pc2"    'Plan Cualificado 2

                    Cadena = FormatNumber(ro.Item("DPlanCual2"), 2)
                Case "Plan Cualificado2-$100,000.00"

                    Cadena = "Plan Cualificado2-$" & FormatNumber(ro.Item("DPlanCual2"), 2)

                Case "100,00.Pnc"    'Plan No Cualificado
                    Cadena = FormatNumber(ro.Item("DPlanNoCua"), 2)
                Case "Plan No Clificado-$100,000.00"

                    Cadena = "Plan No Cualifica-$" & FormatNumber(ro.Item("DPlanNoCua"), 2)

                Case "100,00.TDe"    'Total Deducciones
                    ' TotalDed is printed as stored and is not recomputed from the deductions
                    ' above, so the printed total depends entirely on how the row was filled.
                    Cadena = FormatNumber(ro.Item("TotalDed"), 2)
                Case "Total Deducciones-$100,000.00"

                    Cadena = "Total Deducciones-$" & FormatNumber(ro.Item("TotalDed"), 2)

                Case "100,00.Nt1"    'Pago No Tributable 1
                    Cadena = FormatNumber(ro.Item("PagoNoTrib1"), 2)
                Case "Pago No Tritble1--$100,000.00"
                    Cadena = "Pago No Tritble1--$" & FormatNumber(ro.Item("PagoNoTrib1"), 2)

                Case "100,00.Nt2"    'Pago No Tributable 2
                    Cadena = FormatNumber(ro.Item("PagoNoTrib2"), 2)
                Case "Pago No Tritble2--$100,000.00"
                    Cadena = "Pago No Tritble2--$" & FormatNumber(ro.Item("PagoNoTrib2"), 2)

                Case "100,00.Nt3"    'Pago No Tributable 3
                    Cadena = FormatNumber(ro.Item("PagoNTrib3"), 2)
                Case "Pago No Tritble3--$100,000.00"
                    Cadena = "Pago No Tritble3--$" & FormatNumber(ro.Item("PagoNoTrib3"), 2)

                Case "100,00.ToN"    'Total Neto
                    ' TotalNeto is the same value that the "Cantidad Alfabética" field writes out
                    ' in words.
                    Cadena = FormatNumber(ro.Item("TotalNeto"), 2)
                Case "Total Neto--------$100,000.00"
                    Cadena = "Total Neto--------$" & FormatNumber(ro.Item("TotalNeto"), 2)

                Case "100,00.TNn"    'Total Neto de la Nomina
                    Cadena = FormatNumber(ro.Item("TotalNetoNOm"), 2)
                Case "Total Neto Nómina-$100,000.00"
                    Cadena = "Total Neto Nómina-$" & FormatNumber(ro.Item("TotalNetoNOm"), 2)
                Case "100,00.ADu"    'Ahorra y Duplica Dinero
                    ' The remaining payroll items each print a single column, and their labeled
                    ' forms use longer text than the caption that selects them.
                    Cadena = FormatNumber(ro.Item("AhorraDupDin"), 2)
                Case "Ahorra Dup Dinero-$100,000.00"
                    Cadena = "Ahorra y Dup tu Dinero-$" & FormatNumber(ro.Item("AhorraDupDin"), 2)

                Case "100,00.CSu"    'Cubierta Salud Aus Pat
                    Cadena = FormatNumber(ro.Item("CubSaludPat"), 2)
                Case "Cubierta Salud Pa-$100,000.00"
                    Cadena = "Cubierta Salud Ausp Pat-$" & FormatNumber(ro.Item("CubSaludPat"), 2)

                Case "100,00.Don"    'Donativos
                    Cadena = FormatNumber(ro.Item("Donativos"), 2)
                Case "Donativo----------$100,000.00"
                    Cadena = "Donativos--------------$" & FormatNumber(ro.Item("Donativos"), 2)


                Case "100,00.GRe"    'Gastos Reembolsables
                    Cadena = FormatNumber(ro.Item("GastosReemb"), 2)
                Case "Gastos Reembolsab-$100,000.00"
                    Cadena = "Gastos Reembolsables---$" & FormatNumber(ro.Item("GastosReemb"), 2)

                Case "Num Ck"
                    ' "Num Ck" prints valor7 as set by the caller, not the row's NumeroCheque.
                    Cadena = valor7


                Case "Totales Fecha (YTD)", "YTD"
                    ' The YTD captions never set Cadena. GetAndPrintTotales receives the employee
                    ' code from CodigoNM and handles that output, and the still-empty Cadena then
                    ' skips the print step below.
                    s = ro.Item("CodigoNM")
                    GetAndPrintTotales(s)

            End Select

            ' Empty text means no printer call, so blank columns, cleared markers and unmatched
            ' captions leave no mark on the check.
            If Cadena = "" Then
                Exit Sub
            End If

            With Imprimir

                ' PrintText takes no arguments: it draws the shared b, so the text must be assigned first.
                b = Cadena
                .PrintText()

                ' When the caller supplied a check number in valor7, valx is set to the row's pID
                ' after printing.
                If valor7 <> "" Then
                    valx = ro.Item("pID")
                End If

            End With
220:

        Catch ex As Exception
            ' Errors go only to the debug output, tagged with the method name, and Debug.WriteLine
            ' is dropped from release builds. No exception reaches the caller, and the failed
            ' field is simply not printed.
            Debug.WriteLine("getTransPorEmpleadoCk: " & ex.Message)

        End Try


    End Sub


End Module
