Imports System.Drawing.Printing
Imports Ionic.Zip
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.VisualBasic.Devices
Imports System.Security.Cryptography
Imports ZenvaNor.Formas.Archi.Imports.Exports
Imports System.Data.SqlClient

Partial Public Class ConfigCkComp
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Turns the field name held in rv into the preview text for that check field, writing the
    ''' result back into rv in place. Each Case sets a short placeholder. For fields that also have
    ''' a labelled form, a following If replaces the short text when vx equals 1. A name that
    ''' matches no Case leaves rv unchanged. After the Select, vx is always set back to 0, so the
    ''' labelled form lasts for one call only, and a caller that wants it again must set vx to 1
    ''' before every call.
    ''' </summary>
    Private Sub ChangeCampoPrintUnCk()
        ' Each Case compares the whole string, so a name with an extra trailing space matches no
        ' Case and keeps its original text.
        Select Case rv
            ' The company field gets only a label ending in a colon and a space, with no sample
            ' value. vx is not checked here, so both modes give the same text.
            Case "Compañía"
                rv = "Compañía: "
            Case "Departamento"
                rv = "Departamento--------"
            Case "Proyecto"
                rv = "Proyecto------------"
            Case "Categoría"
                rv = "Categoría-----------"
            Case "Entidad"
                rv = "Entidad-------------"
            ' The check date and check number use short codes with no labelled form, so vx has no
            ' effect on them.
            Case "Fecha del Cheque"
                rv = "Fecha Ck"
            Case "Fecha de Nómina"
                rv = "FechaNom"
                ' Of the date fields, only the payroll date has a labelled form. With vx = 1 the
                ' code FechaNom becomes a period-ending text with an mm/dd/yy mask.
                If vx = 1 Then rv = "Período Termina en mm/dd/yy"
            Case "Número Ck"
                rv = "Num Ck"
            Case "Código Empleado"
                ' The employee and address fields are padded with dashes that show how far each
                ' field runs in the preview. None of them has a vx variant.
                rv = "Código Empleado  - - - - - - - -"
            Case "Nombre Empleado"
                rv = "Nombre Empleado  - - - - - - - -"
            ' DireccionToda maps to itself, so its preview text is the field name unchanged.
            Case "DireccionToda"
                rv = "DireccionToda"
            Case "Dirección 1"
                rv = "Dirección #1 - - - - - - - - -"
            Case "Dirección 2"
                rv = "Dirección #2 - - - - - - - - -"
            Case "Ciudad"
                rv = "Ciudad- - - - -"
            Case "País"
                rv = "País- - - - - -"
            Case "Zona Postal"
                rv = "Zip Code-"
            ' The written amount is the Spanish wording of 999,999 and 99/100 in one long line,
            ' while the numeric field below shows a short code instead.
            Case "Cantidad Alfabética"
                rv = "Novecientos noventa y nueve mil novecientos noventa y nueve con 99/100"
            Case "Cantidad Numérica"
                rv = "100,000.cn"
            ' Every comment field returns its own name or a shortened form of it, with no vx
            ' variant. For example, Comentario NO Plan Cualificado becomes Comentario Plan No
            ' Cual.
            Case "Comentario Adicional"
                rv = "Comentario Adicional"
            Case "Comentario Comisiones"
                rv = "Comentario Comisiones"
            Case "Comentario Vac"
                rv = "Comentario Vac"
            Case "Comentario Enf"
                rv = "Comentario Enf"
            Case "Comentario Mat"
                rv = "Comentario Mat"
            Case "Comentario Bon"
                rv = "Comentario Bon"
            Case "Comentario Ded Adic 1"
                rv = "Comentario Ded Adic 1"
            Case "Comentario Ded Adic 2"
                rv = "Comentario Ded Adic 2"
            Case "Comentario Ded Adic 3"
                rv = "Comentario Ded Adic 3"
            Case "Comentario Ded Adic 4"
                rv = "Comentario Ded Adic 4"
            Case "Comentario Ded Adic 5"
                rv = "Comentario Ded Adic 5"
            Case "Comentario Ded Fija 1"
                rv = "Comentario Ded Fija 1"
            Case "Comentario Ded Fija 2"
                rv = "Comentario Ded Fija 2"
            Case "Comentario Ded Fija 3"
                rv = "Comentario Ded Fija 3"
            Case "Comentario Fondo de Retiro"
                rv = "Comentario Fondo de Retiro"
            Case "Comentario Plan Cual 1"
                rv = "Comentario Plan Cual 1"
            Case "Comentario Plan Cual 2"
                rv = "Comentario Plan Cual 2"
            Case "Comentario NO Plan Cualificado"
                rv = "Comentario Plan No Cual"
            Case "Comentario PTb 1"
                rv = "Comentario PTb 1"
            Case "Comentario PTb 2"
                rv = "Comentario PTb 2"
            Case "Comentario PTb 3"
                rv = "Comentario PTb 3"
            Case "Comentario Pago NO Tb1"
                rv = "Comentario PNTb 1"
            Case "Comentario Pago NO Tb2"
                rv = "Comentario PNTb 2"
            Case "Comentario Pago NO Tb3"
                rv = "Comentario PNTb 3"
            Case "Comentario Gastos Reembolsables"
                rv = "Comentario GastReemb"
            Case "Comentario Propinas"
                rv = "Comentario Prop"
            ' Short hour codes keep eight characters. When the suffix grows from two letters to
            ' three, one decimal place is dropped, so 120.00hs and 120.0hs1 both have length 8.
            ' The labelled form carries its own sample figure, which can differ from the short
            ' one: Horas Dobles shows 240.00 short and 130.00 labelled.
            Case "Horas Sencillas"
                rv = "120.00hs"
                If vx = 1 Then rv = "Horas Sencillas----: 120.00"
            Case "Horas Sencillas1"
                rv = "120.0hs1"
                If vx = 1 Then rv = "Horas Sencillas1---: 120.00"
            Case "Horas Dobles"
                rv = "240.00hd"
                If vx = 1 Then rv = "Horas Dobles-------: 130.00"
            Case "Horas Dobles1"
                rv = "240.0hd1"
                If vx = 1 Then rv = "Horas Dobles1------: 130.00"
            Case "Horas Dobles MTime"
                rv = "240.0hm0"
                If vx = 1 Then rv = "Horas Dobles Meal--: 132.00"
            Case "Horas Tiempo y ½"
                rv = "140.00t½"
                If vx = 1 Then rv = "Horas Tiempo ½-----: 140.00"
            Case "Horas Tiempo y ½1"
                rv = "140.0t½1"
                If vx = 1 Then rv = "Horas Tiempo ½1----: 144.00"
            Case "Horas Meal Time 1½"
                rv = "240.0hm2"
                If vx = 1 Then rv = "Horas Meal Time 1½-: 135.00"
            ' Short rate codes are nine characters. The a variants replace the last digit with a,
            ' so 001.00000 and 001.0000a have the same width. Their labelled forms reuse the plain
            ' label, so 1 and 1a differ only in the last character of the value.
            Case "Tipo Hora 1"
                rv = "001.00000"
                If vx = 1 Then rv = "Tipo p/Hora 1--: 001.00000"
            Case "Tipo Hora 1a"
                rv = "001.0000a"
                If vx = 1 Then rv = "Tipo p/Hora 1--: 001.0000a"
            Case "Tipo Hora 2"
                rv = "002.00000"
                If vx = 1 Then rv = "Tipo p/Hora 2--: 002.00000"
            Case "Tipo Hora 2a"
                rv = "002.0000a"
                If vx = 1 Then rv = "Tipo p/Hora 2--: 002.0000a"
            Case "Tipo Hora 3"
                rv = "003.00000"
                If vx = 1 Then rv = "Tipo p/Hora 3--: 003.00000"
            Case "Tipo Hora 3a"
                rv = "003.0000a"
                If vx = 1 Then rv = "Tipo p/Hora 3--: 003.0000a"
            ' Short amount codes keep ten characters. A two-letter suffix follows 100,000, as in
            ' 100,000.ts, while a three-letter suffix drops one zero to make room, as in
            ' 100,00.ts1. Both come to 10 characters.
            Case "Total Sencillo"
                rv = "100,000.ts"
                If vx = 1 Then rv = "Total Sencillo----$100,000.00"
            Case "Total Sencillo1"
                rv = "100,00.ts1"
                If vx = 1 Then rv = "Total Sencillo1---$100,000.00"
            Case "Total Doble"
                rv = "100,000.td"
                If vx = 1 Then rv = "Total Doble-------$200,000.00"
            Case "Total Doble1"
                rv = "100,00.td1"
                If vx = 1 Then rv = "Total Doble1------$200,000.00"
            Case "Total Doble MTime"
                rv = "100,00.tdm"
                If vx = 1 Then rv = "Total Doble MTime-$200,111.00"
            Case "Total Tmpo½"
                rv = "100,000.t½"
                If vx = 1 Then rv = "Total Tiempo ½--$150,000.00"
            Case "Total Tmpo½1"
                rv = "100,00.t½1"
                If vx = 1 Then rv = "Total Tiempo ½-1$150,000.00"
            Case "Total Tmpo½1 MTime"
                rv = "100,00.t½m"
                If vx = 1 Then rv = "Total Tiempo½ MT $150,333.00"
            Case "Sueldos"
                rv = "100,000.su"
                If vx = 1 Then rv = "Sueldos------------$100,000.00"
            Case "Vacaciones"
                rv = "100,000.va"
                If vx = 1 Then rv = "Vacaciones--------$100,000.00"
            Case "Comisiones"
                rv = "100,000.co"
                If vx = 1 Then rv = "Comisiones--------$100,000.00"
            Case "Enfermedad"
                rv = "100,000.en"
                If vx = 1 Then rv = "Enfermedad--------$100,000.00"
            Case "Bono Navidad"
                rv = "100,000.bo"
                If vx = 1 Then rv = "Bono Navidad------$100,000.00"
            ' The bonus percent is the only earnings field whose short code has no digits (Porc%).
            ' Its labelled form shows a four-zero percent mask.
            Case "Porciento Bono"
                rv = "Porc%"
                If vx = 1 Then rv = "Porciento Bono---- 0000%"
            Case "Máximo Sal Bono"
                rv = "100,000.mx"
                If vx = 1 Then rv = "Máximo Sal Bono-$100,000.00"
            Case "Maternidad"
                rv = "100,000.ma"
                If vx = 1 Then rv = "Maternidad---------$100,000.00"
            Case "Total Pagos"
                rv = "100,000.Tp"
                If vx = 1 Then rv = "Total de Pagos----$100,000.00"

            ' From here to the end, every amount field uses a three-letter suffix, so its short
            ' code starts with 100,00 and its labelled form ends with $100,000.00.
            Case "Pago Tributable 1"
                rv = "100,00.Pt1"
                If vx = 1 Then rv = "Pago Tributable1--$100,000.00"
            Case "Pago Tributable 2"
                rv = "100,00.Pt2"
                If vx = 1 Then rv = "Pago Tributable2--$100,000.00"
            Case "Pago Tributable 3"
                rv = "100,00.Pt3"
                If vx = 1 Then rv = "Pago Tributable3--$100,000.00"

            Case "Propinas"
                rv = "100,00.Pro"
                If vx = 1 Then rv = "Propinas-----------$100,000.00"
            Case "Propinas No Se Suman"
                rv = "100,00.Pns"
                If vx = 1 Then rv = "Prop. No Sumadas---$100,000.00"

            ' Withholdings follow the same ten-character pattern. Their labels are abbreviated
            ' with Ret so each one still ends in two dashes before the dollar figure.
            Case "Seguro Social Retenido"
                rv = "100,00.SSr"
                If vx = 1 Then rv = "Seg. Social Ret---$100,000.00"
            Case "Income Tax Retenido"
                rv = "100,00.ITr"
                If vx = 1 Then rv = "Income Tax Ret----$100,000.00"
            Case "Incapacidad Retenida"
                rv = "100,00.inc"
                If vx = 1 Then rv = "Incapacidad Ret---$100,000.00"
            Case "Seg Choferil Retenido"
                rv = "100,00.sch"
                If vx = 1 Then rv = "Seg Choferil Ret--$100,000.00"

            Case "Deducción Adicional 1"
                rv = "100,00.Da1"
                If vx = 1 Then rv = "Ded Adicional 1---$100,000.00"
            Case "Deducción Adicional 2"
                rv = "100,00.Da2"
                If vx = 1 Then rv = "Ded Adicional 2---$100,000.00"
            Case "Deducción Adicional 3"
                rv = "100,00.Da3"
                If vx = 1 Then rv = "Ded Adicional 3---$100,000.00"
            Case "Deducción Adicional 4"
                rv = "100,00.Da4"
                If vx = 1 Then rv = "Ded Adicional 4---$100,000.00"
            Case "Deducción Adicional 5"
                rv = "100,00.Da5"
                If vx = 1 Then rv = "Ded Adicional 5---$100,000.00"

            Case "Deducción Fija 1"
                rv = "100,00.Df1"
                If vx = 1 Then rv = "Deducción Fija 1--$100,000.00"
            Case "Deducción Fija 2"
                rv = "100,00.Df2"
                If vx = 1 Then rv = "Deducción Fija 2--$100,000.00"
            Case "Deducción Fija 3"
                rv = "100,00.Df3"
                If vx = 1 Then rv = "Deducción Fija 3--$100,000.00"

            Case "Fondo de Retiro"
                rv = "100,00.FdR"
                If vx = 1 Then rv = "Fondo de Retiro---$100,000.00"
            Case "Deducción Plan Cualificado 1"
                rv = "100,00.Pc1"
                If vx = 1 Then rv = "Plan Cualificado1-$100,000.00"
            Case "Deducción Plan Cualificado 2"
                rv = "100,00.Pc2"
                If vx = 1 Then rv = "Plan Cualificado2-$100,000.00"

            Case "Deducción Plan NO Cualificado"
                rv = "100,00.Pnc"
                If vx = 1 Then rv = "Plan No Clificado-$100,000.00"
            ' The total deductions field uses the suffix TDe, which differs only by letter case
            ' from td in Total Doble above. The two short previews are told apart by the full
            ' suffix.
            Case "Total Deducciones"
                rv = "100,00.TDe"
                If vx = 1 Then rv = "Total Deducciones-$100,000.00"

            Case "Pago No Tributable 1"
                rv = "100,00.Nt1"
                If vx = 1 Then rv = "Pago No Tritble1--$100,000.00"
            Case "Pago No Tributable 2"
                rv = "100,00.Nt2"
                If vx = 1 Then rv = "Pago No Tritble2--$100,000.00"
            Case "Pago No Tributable 3"
                rv = "100,00.Nt3"
                If vx = 1 Then rv = "Pago No Tritble3--$100,000.00"

            ' Total Neto and Total Neto de Nómina share the same labelled figure. Only the
            ' suffixes ToN and TNn tell them apart in the short preview.
            Case "Total Neto"
                rv = "100,00.ToN"
                If vx = 1 Then rv = "Total Neto--------$100,000.00"

            Case "Total Neto de Nómina"
                rv = "100,00.TNn"
                If vx = 1 Then rv = "Total Neto Nómina-$100,000.00"
            ' The employee social security field shows a dashed label in short form and a sample
            ' number in labelled form, rather than an amount.
            Case "Seg Soc Empleado"
                rv = "SEG SOCIAL-"
                If vx = 1 Then rv = "Seguro Social: 584-56-2000"
            ' The YTD heading maps to itself with no vx variant, so it previews as the heading
            ' text.
            Case "Totales Fecha (YTD)"
                rv = "Totales Fecha (YTD)"
            ' The vacation, sick and maternity hours follow the eight-character hour pattern.
            ' Their labelled values show four decimal places instead of two.
            Case "Horas Vac"
                rv = "122.00hv"
                If vx = 1 Then rv = "Horas Vac: 122.0000"
            Case "Horas Enf"
                rv = "124.00he"
                If vx = 1 Then rv = "Horas Enf: 124.0000"
            Case "Horas Mat"
                rv = "126.00hm"
                If vx = 1 Then rv = "Horas Mat: 126.0000"

            Case "Ahorra y Dup tú Dinero"
                rv = "100,00.ADu"
                If vx = 1 Then rv = "Ahorra Dup Dinero-$100,000.00"
            Case "Cubierta Salud Ausp Patrono"
                rv = "100,00.CSu"
                If vx = 1 Then rv = "Cubierta Salud Pa-$100,000.00"
            Case "Donativo"
                rv = "100,00.Don"
                If vx = 1 Then rv = "Donativo----------$100,000.00"
            Case "Gastos Reembolsables"
                rv = "100,00.GRe"
                If vx = 1 Then rv = "Gastos Reembolsab-$100,000.00"
        End Select

        ' This runs after every Case and also when no Case matched, so a call with an unknown name
        ' still clears the labelled mode.
        vx = 0

    End Sub


End Class
