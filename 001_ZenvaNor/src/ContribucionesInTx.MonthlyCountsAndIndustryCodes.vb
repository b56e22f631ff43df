Option Strict Off
Option Explicit On

Imports System.IO.Compression
Imports Microsoft.VisualBasic
Imports LarcomAndYoung.Windows.Forms.ReSize
Imports Infragistics.Win.UltraWinEditors
Imports MySqlConnector
Imports Infragistics.Win.UltraWinGrid
Imports RestSharp
Imports Newtonsoft.Json

Partial Public Class ContribucionesInTx
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums DedIncTax over every Nominas row whose FechaNM lies between two dates and stores the
    ''' result in b. It sets answer to 0 on success and to 255 on any exception, so callers must
    ''' test answer before using b.
    ''' </summary>
    Private Sub GetCantidadPorMes()
        ' Both outputs are reset first, so a failed query leaves b at 0 and does not carry over a
        ' total from an earlier call.
        answer = 0
        b = 0
        ' The lower bound is inclusive and the upper bound is exclusive. A range that ends on the
        ' first day of the next period therefore covers the whole period without counting that
        ' first day twice. COALESCE turns the SUM of an empty set into 0, so CDec below never
        ' receives DBNull.
        sql = ("SELECT COALESCE(SUM(DedIncTax),0) AS TIncTax FROM Nominas WHERE FechaNM>=@FechaDesde AND FechaNM<@FechaHasta")
        Try
            Using Scn As New MySqlConnection(ConnString)
                Scn.Open()
                Using Cmd As New MySqlCommand(sql, Scn)
                    ' valor1 and valor2 carry the date text without a day part, and appending "01"
                    ' makes each one the first day of its period. They must be set before this
                    ' method is called.
                    Cmd.Parameters.AddWithValue("@FechaDesde", valor1 & "01")
                    Cmd.Parameters.AddWithValue("@FechaHasta", valor2 & "01")
                    Using Dr As MySqlDataReader = Cmd.ExecuteReader()
                        ' An aggregate query returns exactly one row, so this Read succeeds
                        ' whenever the query itself ran.
                        If Dr.Read() Then
                            b = CDec(Dr("TIncTax"))
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' A failure shows the message and sets answer to 255 instead of throwing, which leaves
            ' the window usable.
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' Finds the highest monthly head count in the chosen quarter. It stores each month's count in
    ''' valCal1 to valCal3 and the maximum in Temp. One of the four quarter buttons must be checked
    ''' and AnoInUse must hold the year, because the month and its day count are both derived from
    ''' them.
    ''' </summary>
    Private Sub NumeroEmpleados()
        ' answer is reset here so that a 255 left by an earlier failure does not stop the loop on
        ' its first pass.
        answer = 0
        valCal1 = 0
        valCal2 = 0
        valCal3 = 0
        Dim Quarter As Integer
        ' Each If is checked on its own. Only one button is checked at a time, so Quarter gets
        ' that quarter's first month. For example, rbT3 gives 7, and the loop then covers months
        ' 7, 8 and 9.
        If rbT1.Checked = True Then Quarter = 1
        If rbT2.Checked = True Then Quarter = 4
        If rbT3.Checked = True Then Quarter = 7
        If rbT4.Checked = True Then Quarter = 10
        For I As Integer = 0 To 2
            Dim Month As Integer = I + Quarter
            Temp = 0
            ' Builds both ends of the month as text in year, two-digit month, two-digit day order.
            ' For July this gives AnoInUse & "0701" and AnoInUse & "0731". DaysInMonth makes the
            ' end date follow the real month length, including 29 in a leap February.
            valor2 = AnoInUse & Month.ToString("00") & "01"
            valor3 = AnoInUse & Month.ToString("00") & Date.DaysInMonth(AnoInUse, Month).ToString("00")
            Call GetEmpleadosPorMes()
            ' If a month's query fails, the method stops here, and Temp is not turned into a
            ' maximum. Callers must check answer before they read Temp.
            If answer = 255 Then Exit Sub
            If I = 0 Then valCal1 = Temp
            If I = 1 Then valCal2 = Temp
            If I = 2 Then valCal3 = Temp
        Next
        ' Keeps the busiest month. For example, counts of 12, 15 and 14 give Temp = 15.
        Temp = Math.Max(valCal1, Math.Max(valCal2, valCal3))
    End Sub

    ''' <summary>
    ''' Counts the distinct CodigoNm values with payroll rows in the range from valor2 to valor3 and
    ''' leaves the count in Temp. answer becomes 255 if the query throws. It relies on
    ''' NumeroEmpleados to set valor2 and valor3 and to reset answer.
    ''' </summary>
    Private Sub GetEmpleadosPorMes()
        ' Unlike the tax total, both bounds here are inclusive, because valor3 is the last day of
        ' the month and not the first day of the next one. DISTINCT makes an employee paid several
        ' times in a month count once.
        sql = "SELECT COUNT(DISTINCT CodigoNm) AS Cnt FROM Nominas WHERE FechaNm>=@FechaDesde AND FechaNm<=@FechaHasta"

        Try
            Using Scn As New MySqlConnection(ConnString)
                Scn.Open()
                Using Cmd As New MySqlCommand(sql, Scn)
                    Cmd.Parameters.AddWithValue("@FechaDesde", valor2)
                    Cmd.Parameters.AddWithValue("@FechaHasta", valor3)
                    Using Dr As MySqlDataReader = Cmd.ExecuteReader()
                        If Dr.Read() Then
                            ' COUNT always yields a row, and Val turns its text into a number. The
                            ' Else branch keeps Temp at 0 if no row comes back.
                            Temp = Val(Dr("Cnt").ToString)
                        Else
                            Temp = 0
                        End If
                    End Using
                End Using
            End Using
        Catch ex As Exception
            RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
            answer = 255
        End Try
    End Sub

    ''' <summary>
    ''' Switching the year resets the screen and all quarter choices, so figures from the previous
    ''' year cannot stay on view. The handler does nothing while FlagStart is True.
    ''' </summary>
    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        If FlagStart = True Then Exit Sub
        ClearScreen()
        rbT1.Checked = False
        rbT2.Checked = False
        rbT3.Checked = False
        rbT4.Checked = False
        Label71.Text = ""
        Me.Refresh()
        ' AnoInUse feeds the date ranges in NumeroEmpleados. AnoDefault takes the same value.
        AnoInUse = ComboBox1.Text
        AnoDefault = AnoInUse
        tbEmail.Focus()
        FlagStart = False
    End Sub

    Private Sub ComboBox2_DropDown(sender As Object, e As EventArgs) Handles ComboBox2.DropDown
        If FlagStart = True Then Exit Sub
    End Sub

    ''' <summary>
    ''' Rebuilds the detailed list only after a real new choice. The handler returns when nothing is
    ''' selected or when the selected index equals the group already stored in SysDatos.sCodInd.
    ''' </summary>
    Private Sub ComboBox2_DropDownClosed(sender As Object, e As EventArgs) Handles ComboBox2.DropDownClosed
        If FlagStart = True Then Exit Sub
        If ComboBox2.SelectedIndex < 0 Then Exit Sub
        ' The comparison only works while the items in ComboBox2 are in the same order as the
        ' group numbers 0 to 18 assigned in ChoseTheOneFirstCombo. It is made as text, so a
        ' company with no group stored yet (sCodInd "") never matches.
        If CStr(ComboBox2.SelectedIndex) = SysDatos.sCodInd Then Exit Sub
        ' The FillLine methods only add items, so the list must be emptied first or the old
        ' group's codes would remain.
        ComboBox3.Items.Clear()
        Call ChoseTheOneFirstCombo()
    End Sub

    ''' <summary>
    ''' Reads the first two characters of the selected group, stores that group's position number in
    ''' SysDatos.sCodInd and fills ComboBox3 with its codes. For example, "42" gives 5 and runs
    ''' FillLine42. Afterward it selects the first code and opens the list.
    ''' </summary>
    Private Sub ChoseTheOneFirstCombo()

        ' Berenjenals para hacernos la vida dificil..

        If Mid(ComboBox2.SelectedItem, 1, 2) = "11" Then SysDatos.sCodInd = 0 : FillLine11()
        ' Every prefix gets its own If instead of ElseIf, so all lines are tested. Each prefix is
        ' distinct, so at most one of them fills the list. A prefix that matches none leaves
        ' sCodInd unchanged and ComboBox3 empty.
        If Mid(ComboBox2.SelectedItem, 1, 2) = "21" Then SysDatos.sCodInd = 1 : FillLine21()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "22" Then SysDatos.sCodInd = 2 : FillLine22()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "23" Then SysDatos.sCodInd = 3 : FillLine23()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "31" Then SysDatos.sCodInd = 4 : FillLine31()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "42" Then SysDatos.sCodInd = 5 : FillLine42()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "44" Then SysDatos.sCodInd = 6 : FillLine44()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "48" Then SysDatos.sCodInd = 7 : FillLine48()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "51" Then SysDatos.sCodInd = 8 : FillLine51()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "52" Then SysDatos.sCodInd = 9 : FillLine52()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "53" Then SysDatos.sCodInd = 10 : FillLine53()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "54" Then SysDatos.sCodInd = 11 : FillLine54()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "55" Then SysDatos.sCodInd = 12 : FillLine55()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "56" Then SysDatos.sCodInd = 13 : FillLine56()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "61" Then SysDatos.sCodInd = 14 : FillLine61()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "62" Then SysDatos.sCodInd = 15 : FillLine62()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "71" Then SysDatos.sCodInd = 16 : FillLine71()

        If Mid(ComboBox2.SelectedItem, 1, 2) = "72" Then SysDatos.sCodInd = 17 : FillLine72()
        If Mid(ComboBox2.SelectedItem, 1, 2) = "81" Then SysDatos.sCodInd = 18 : FillLine81()

        ' This preselects the first detailed code of the new group and drops the list open so the
        ' user can change it right away.
        ComboBox3.SelectedIndex = 0
        ComboBox3.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Each FillLine method appends, in display order, the detailed codes whose first two digits
    ''' belong to its group. Every item is four digits followed by a description, although a few
    ''' have a colon after the code. The caller clears ComboBox3 first and then selects index 0, so
    ''' the first line added here becomes the default.
    ''' </summary>
    Private Sub FillLine11()
        ComboBox3.Items.Add("1111 Cultivo de granos y semillas oleaginosas")
        ComboBox3.Items.Add("1112 Cultivo de hortalizas")
        ComboBox3.Items.Add("1113 Cultivo de frutales y nueces")
        ComboBox3.Items.Add("1114 Cultivo en invernaderos y viveros, y floricultura")
        ComboBox3.Items.Add("1119 Otros cultivos")
        ComboBox3.Items.Add("1121 Explotación de bovinos")
        ComboBox3.Items.Add("1122 Explotación de porcinos")
        ComboBox3.Items.Add("1123 Explotación avícola")
        ComboBox3.Items.Add("1124 Explotación de ovinos y caprinos")
        ComboBox3.Items.Add("1125 Acuicultura animal")
        ComboBox3.Items.Add("1132 Viveros forestales y recolección de productos forestales")
        ComboBox3.Items.Add("1133 Tala de árboles")
        ComboBox3.Items.Add("1141 Pesca()")
        ComboBox3.Items.Add("1142 Caza y captura")
        ComboBox3.Items.Add("1151 Servicios relacionados con la agricultura")
        ComboBox3.Items.Add("1152 Servicios relacionados con la ganadería")
        ComboBox3.Items.Add("1153 Servicios relacionados con los productos forestales")
    End Sub
    ''' <summary>
    ''' Group 21 adds four mining codes, the last of which is the related mining services code.
    ''' </summary>
    Private Sub FillLine21()
        ComboBox3.Items.Add("2121 Minería de carbón mineral")
        ComboBox3.Items.Add("2122 Minería de minerales metálicos")
        ComboBox3.Items.Add("2123 Minería de minerales no metálicos")
        ComboBox3.Items.Add("2131 Servicios relacionados con la minería")
    End Sub
    ''' <summary>
    ''' Group 22 covers codes 2211 to 2222.
    ''' </summary>
    Private Sub FillLine22()
        ComboBox3.Items.Add("2211 Generación, transmisión y suministro de energía eléctrica")
        ComboBox3.Items.Add("2212 Distribución de gas natural")
        ComboBox3.Items.Add("2222 Distribución de aguas")
    End Sub
    ''' <summary>
    ''' The entries for group 23 start at 2331, so selecting this group first shows 2331.
    ''' </summary>
    Private Sub FillLine23()
        ComboBox3.Items.Add("2331 Segregación de tierras y desarrollo de tierras")
        ComboBox3.Items.Add("2333 Construcción de edificios no residenciales")
        ComboBox3.Items.Add("2341 Construcción de autopistas, carreteras, puentes y túneles")
        ComboBox3.Items.Add("2349 Otro tipo de construcción pesada")
        ComboBox3.Items.Add("2351 Contratista de plomería y aire acondicionado")
        ComboBox3.Items.Add("2352 Contratista de pintura de edificios")
        ComboBox3.Items.Add("2353 Contratistas eléctricos")
        ComboBox3.Items.Add("2355 Carpintería y contratistas de pisos")
        ComboBox3.Items.Add("2356 Contratistas de sellado de techo, tejas y planchas de metal en hoja")
        ComboBox3.Items.Add("2357 Contratistas de industria de cemento")
        ComboBox3.Items.Add("2358 Contratista de perforación de pozos de agua")
        ComboBox3.Items.Add("2359 Otros contratistas")
    End Sub
    ''' <summary>
    ''' The group with prefix 31 also lists every 32 and 33 code, so one choice in ComboBox2 spans
    ''' three prefixes. 3111 is the default after filling.
    ''' </summary>
    Private Sub FillLine31()
        ComboBox3.Items.Add("3111 Elaboración de alimentos para animales")
        ComboBox3.Items.Add("3112 Molienda de granos y de semillas oleaginosas")
        ComboBox3.Items.Add("3113 Elaboración de azúcar, chocolates, dulces y similares")
        ComboBox3.Items.Add("3115 Elaboración de productos lácteos")
        ComboBox3.Items.Add("3116 Matanza de animales y procesamiento de carne")
        ComboBox3.Items.Add("3117 Preparación y envasado de pescados y mariscos")
        ComboBox3.Items.Add("3118 Elaboración de productos de panadería y tortillas")
        ComboBox3.Items.Add("3119 Otras industrias alimentarías")
        ComboBox3.Items.Add("3121 Industria de las bebidas")
        ComboBox3.Items.Add("3122 Industria del tabaco")
        ComboBox3.Items.Add("3132 Fabricación de telas")
        ComboBox3.Items.Add("3133 Acabado y recubrimiento de textiles")
        ComboBox3.Items.Add("3141 Confección de alfombras, blancos y similares")
        ComboBox3.Items.Add("3149 Confección de otros productos textiles, excepto prendas de vestir")
        ComboBox3.Items.Add("3151 Tejido de prendas de vestir de punto")
        ComboBox3.Items.Add("3152 Confección de prendas de vestir")
        ComboBox3.Items.Add("3159 Confección de accesorios de vestir")
        ComboBox3.Items.Add("3161 Curtido y acabado de cuero y piel")
        ComboBox3.Items.Add("3162 Fabricación de calzado")
        ComboBox3.Items.Add("3169 Fabricación de otros productos de cuero, piel y materiales sucedáneos")
        ComboBox3.Items.Add("3211 Aserrado y conservación de la madera")
        ComboBox3.Items.Add("3212 Fabricación de laminados y aglutinados de madera")
        ComboBox3.Items.Add("3222 Fabricación de productos de papel y cartón")
        ComboBox3.Items.Add("3231 Impresión e industrias conexas")
        ComboBox3.Items.Add("3241 Manufactura de productos de petróleo y carbón")
        ComboBox3.Items.Add("3251 Fabricación de productos químicos básicos")
        ComboBox3.Items.Add("3252 Fabricación de hules, resinas y fibras químicas")
        ComboBox3.Items.Add("3253 Fabricación de fertilizantes, pesticidas y otros agroquímicos")
        ComboBox3.Items.Add("3254 Fabricación de productos farmacéuticos")
        ComboBox3.Items.Add("3255 Fabricación de pinturas, recubrimientos, adhesivos y selladores")
        ComboBox3.Items.Add("3256 Fabricación de jabones, limpiadores y preparaciones de tocador")
        ComboBox3.Items.Add("3259 Fabricación de otros productos químicos")
        ComboBox3.Items.Add("3261 Fabricación de productos de plástico")
        ComboBox3.Items.Add("3262 Fabricación de productos de hule")
        ComboBox3.Items.Add("3271 Fabricación de productos a base de arcillas y minerales refractarios")
        ComboBox3.Items.Add("3272 Fabricación de vidrio y productos de vidrio")
        ComboBox3.Items.Add("3273 Fabricación de cemento y productos de concreto")
        ComboBox3.Items.Add("3274 Manufactura de piedra caliza y yeso")
        ComboBox3.Items.Add("3279 Fabricación de otros productos a base de minerales no metálicos")
        ComboBox3.Items.Add("3311 Industria básica del hierro y del acero")
        ComboBox3.Items.Add("3312 Fabricación de productos de hierro y acero de material comprado")
        ComboBox3.Items.Add("3313 Producción y procesamiento de aluminio")
        ComboBox3.Items.Add("3314 Industrias de metales no ferrosos, excepto aluminio")
        ComboBox3.Items.Add("3315 Moldeo por fundición de piezas metálicas")
        ComboBox3.Items.Add("3321 Fabricación de productos metálicos forjados y troquelados")
        ComboBox3.Items.Add("3322 Fabricación de herramientas de mano sin motor y utensilios de cocina metálicos")
        ComboBox3.Items.Add("3323 Fabricación de estructuras metálicas y productos de herrería")
        ComboBox3.Items.Add("3324 Fabricación de calderas, tanques y envases metálicos")
        ComboBox3.Items.Add("3325 Fabricación de herrajes y cerraduras")
        ComboBox3.Items.Add("3326 Fabricación de alambre, productos de alambre y resortes")
        ComboBox3.Items.Add("3327 Maquinado de piezas metálicas y fabricación de tornillos")
        ComboBox3.Items.Add("3328 Recubrimientos y terminados metálicos")
        ComboBox3.Items.Add("3329 Fabricación de otros productos metálicos")
        ComboBox3.Items.Add("3331 Fabricación de maquinaria y equipo para la agricultura, construcción y minería")
        ComboBox3.Items.Add("3332 Fabricación de maquinaria y equipo industrial")
        ComboBox3.Items.Add("3333 Fabricación de maquinaria y equipo para el comercio y los servicios")
        ComboBox3.Items.Add("3334 Fabricación de sistemas de aire acondicionado, calefacción y de refrigeración industrial y comercial")
        ComboBox3.Items.Add("3335 Fabricación de maquinaria y equipo para la industria metalmecánica")
        ComboBox3.Items.Add("3336 Fabricación de motores de combustión interna, turbinas y transmisiones")
        ComboBox3.Items.Add("3339 Fabricación de otra maquinaria y equipo para la industria en general")
        ComboBox3.Items.Add("3341 Fabricación de computadoras y equipo periférico")
        ComboBox3.Items.Add("3342 Fabricación de equipo de comunicación")
        ComboBox3.Items.Add("3343 Fabricación de equipo de audio y de video")
        ComboBox3.Items.Add("3344 Fabricación de semiconductores y otros componentes electrónicos")
        ComboBox3.Items.Add("3345 Fabricación de instrumentos de navegación, medición, médicos y de control")
        ComboBox3.Items.Add("3346 Fabricación y reproducción de medios magnéticos y ópticos")
        ComboBox3.Items.Add("3351 Fabricación de accesorios de iluminación")
        ComboBox3.Items.Add("3352 Fabricación de aparatos eléctricos de uso doméstico")
        ComboBox3.Items.Add("3353 Fabricación de equipo de generación y distribución de energía eléctrica")
        ComboBox3.Items.Add("3359 Fabricación de otros equipos y accesorios eléctricos")
        ComboBox3.Items.Add("3361 Fabricación de automóviles y camiones")
        ComboBox3.Items.Add("3362 Fabricación de carrocerías y remolques")
        ComboBox3.Items.Add("3363 Fabricación de partes para vehículos automotores")
        ComboBox3.Items.Add("3364 Fabricación de equipo aeroespacial")
        ComboBox3.Items.Add("3365 Fabricación de equipo ferroviario")
        ComboBox3.Items.Add("3366 Fabricación de embarcaciones")
        ComboBox3.Items.Add("3369 Fabricación de otro equipo de transporte")
        ComboBox3.Items.Add("3371 Fabricación de muebles y gabinetes de casa y oficina")
        ComboBox3.Items.Add("3372 Fabricación de muebles de oficina y estantería")
        ComboBox3.Items.Add("3379 Fabricación de productos relacionados con los muebles")
        ComboBox3.Items.Add("3391 Fabricación de equipo y material para uso médico, dental y para laboratorio")
        ComboBox3.Items.Add("3399 Manufactura misceláneas")
    End Sub
    ''' <summary>
    ''' For group 42, each item's position in the list, starting at 0 with 4211, is the index that
    ''' ComboBox3 reports when an item is chosen.
    ''' </summary>
    Private Sub FillLine42()
        ComboBox3.Items.Add("4211 Vehículos de motor, partes y accesorios")
        ComboBox3.Items.Add("4212: Muebles")
        ComboBox3.Items.Add("4213 Materiales de construcción")
        ComboBox3.Items.Add("4214 Equipo profesional y comercial")
        ComboBox3.Items.Add("4215 Metales y minerales (excepto petróleo)")
        ComboBox3.Items.Add("4216 Artículos eléctricos")
        ComboBox3.Items.Add("4217 Artículos de ferreterías, plomería y calefacción")
        ComboBox3.Items.Add("4218 Maquinaria y equipo")
        ComboBox3.Items.Add("4219 Bienes duraderos misceláneos")
        ComboBox3.Items.Add("4221 Papel y productos de papel")
        ComboBox3.Items.Add("4222 Artículos de farmacias")
        ComboBox3.Items.Add("4223 Trajes, pulseras y otros")
        ComboBox3.Items.Add("4224 Comestibles y productos relacionados")
        ComboBox3.Items.Add("4225 Productos de fincas")
        ComboBox3.Items.Add("4226 Productos químicos y relacionados")
        ComboBox3.Items.Add("4227 Productos de petróleo y sus derivados")
        ComboBox3.Items.Add("4228 Vinos, cervezas y licores")
        ComboBox3.Items.Add("4229 Bienes no duraderos misceláneos")
    End Sub
    ''' <summary>
    ''' The group with prefix 44 also adds the 45 codes, so codes from 4411 to 4543 appear under one
    ''' choice.
    ''' </summary>
    Private Sub FillLine44()
        ComboBox3.Items.Add("4411 Dealers de automóviles")
        ComboBox3.Items.Add("4412 Otro tipo de dealers de vehículos de motor")
        ComboBox3.Items.Add("4413 Tiendas de piezas y gomas de automóviles")
        ComboBox3.Items.Add("4421: Mueblerías")
        ComboBox3.Items.Add("4422 Tiendas de muestras de muebles")
        ComboBox3.Items.Add("4431 Tiendas de equipos electrónicos")
        ComboBox3.Items.Add("4441: Ferreterías")
        ComboBox3.Items.Add("4442 Tiendas de equipos de jardinerías")
        ComboBox3.Items.Add("4451 Tiendas de comestibles")
        ComboBox3.Items.Add("4452 Tiendas de comidas especializadas")
        ComboBox3.Items.Add("4453 Tiendas de ventas de vinos, cervezas y licores")
        ComboBox3.Items.Add("4461 Comercio de artículos de salud y cuidado personal")
        ComboBox3.Items.Add("4471 Estaciones de gasolina")
        ComboBox3.Items.Add("4481 Tiendas de ropa")
        ComboBox3.Items.Add("4483 Tiendas de equipo de viaje, artículos de cuero y joyerías")
        ComboBox3.Items.Add("4511 Tiendas de efectos deportivos, pasatiempos (hobby) e instrumentos musicales")
        ComboBox3.Items.Add("4512 Tiendas de libros, revistas y música")
        ComboBox3.Items.Add("4521 Tiendas por departamentos")
        ComboBox3.Items.Add("4529 Otras tiendas de mercancía en general")
        ComboBox3.Items.Add("4531 Floristas")
        ComboBox3.Items.Add("4532 Tiendas de artículos de oficina y de regalos")
        ComboBox3.Items.Add("4533 Tiendas de mercancía usada")
        ComboBox3.Items.Add("4539 Otras tiendas de comercio")
        ComboBox3.Items.Add("4541 Ventas electrónicas y por catálogos")
        ComboBox3.Items.Add("4542 Operadores de máquinas vendedoras")
        ComboBox3.Items.Add("4543 Establecimientos de ventas directas")
    End Sub
    ''' <summary>
    ''' The group with prefix 48 also adds the postal and courier codes that begin with 49.
    ''' </summary>
    Private Sub FillLine48()
        ComboBox3.Items.Add("4811 Transporte aéreo regular")
        ComboBox3.Items.Add("4812 Transporte aéreo no regular")
        ComboBox3.Items.Add("4821 Transporte por ferrocarril")
        ComboBox3.Items.Add("4831 Transporte marítimo")
        ComboBox3.Items.Add("4832 Transporte por aguas interiores")
        ComboBox3.Items.Add("4841 Camiones de carga general")
        ComboBox3.Items.Add("4842 Auto transporte de carga especializada")
        ComboBox3.Items.Add("4851 Transporte colectivo de pasajeros urbano y suburbano")
        ComboBox3.Items.Add("4852 Transporte de pasajeros interurbano y rural")
        ComboBox3.Items.Add("4853 Servicio de taxis y limusinas")
        ComboBox3.Items.Add("4855 Alquiler de autobuses con chófer")
        ComboBox3.Items.Add("4859 Otro transporte terrestre de pasajeros")
        ComboBox3.Items.Add("4861 Transporte de petróleo crudo por ductos")
        ComboBox3.Items.Add("4862 Transporte de gas natural por ductos")
        ComboBox3.Items.Add("4871 Transporte turístico por tierra")
        ComboBox3.Items.Add("4872 Transporte turístico por agua")
        ComboBox3.Items.Add("4881 Servicios relacionados con el transporte aéreo")
        ComboBox3.Items.Add("4882 Servicios relacionados con el transporte por ferrocarril")
        ComboBox3.Items.Add("4883 Servicios relacionados con el transporte por agua")
        ComboBox3.Items.Add("4884 Servicios relacionados con el transporte por carretera")
        ComboBox3.Items.Add("4885 Servicios de intermediación para el transporte de carga")
        ComboBox3.Items.Add("4889 Otros servicios relacionados con el transporte")
        ComboBox3.Items.Add("4911 Servicios postales")
        ComboBox3.Items.Add("4921 Servicios de mensajería y paquetería foránea")
        ComboBox3.Items.Add("4922 Servicios de mensajería y paquetería local")
    End Sub
    ''' <summary>
    ''' Group 51 adds nine codes from 5111 to 5142.
    ''' </summary>
    Private Sub FillLine51()
        ComboBox3.Items.Add("5111 Periódicos, revistas, libros y otras publicaciones")
        ComboBox3.Items.Add("5112 Edición de software")
        ComboBox3.Items.Add("5121 Industria fílmica y del video")
        ComboBox3.Items.Add("5122 Industria del sonido")
        ComboBox3.Items.Add("5131 Transmisión de radio y televisión")
        ComboBox3.Items.Add("5132 Transmisión por sistema de cable")
        ComboBox3.Items.Add("5133 Telecomunicaciones")
        ComboBox3.Items.Add("5141 Servicios de información")
        ComboBox3.Items.Add("5142 Servicios de procesamiento de datos")
    End Sub
    ''' <summary>
    ''' Group 52 starts at 5221, so that is the code preselected when this group is chosen.
    ''' </summary>
    Private Sub FillLine52()
        ComboBox3.Items.Add("5221 Instituciones depositarias")
        ComboBox3.Items.Add("5222 Instituciones no depositarias")
        ComboBox3.Items.Add("5223 Uniones de crédito e instituciones de ahorro")
        ComboBox3.Items.Add("5231 Casas de corretaje y corredores")
        ComboBox3.Items.Add("5239 Otros servicios de inversión e intermediación bursátil")
        ComboBox3.Items.Add("5241 Instituciones de seguros y fianzas")
        ComboBox3.Items.Add("5242 Servicios relacionados con los seguros y las fianzas")
        ComboBox3.Items.Add("5251 Seguros y fondos de beneficios de empleados")
        ComboBox3.Items.Add("5259 Otras inversiones y fondos")
    End Sub

End Class
