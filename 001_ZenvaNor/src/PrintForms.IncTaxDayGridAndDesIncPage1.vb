Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.Management
Partial Module PrintForms

    ''' <summary>
    ''' Places TIncTax in a month-by-day grid: the month of the quarter picks a block, and the day
    ''' picks a row and one of four columns, cu2 to cu5. The row is (Dia - 1) Mod 8 and the column
    ''' is (Dia - 1) \ 8, so days 1, 9, 17 and 25 share the top row. Worked example: Mes 4 and Dia
    ''' 13 fail the first four row tests, which leaves cuy at 254 + 4 × 18 = 326, and then match the
    ''' second column, cu3.
    ''' </summary>
    Public Sub PrintOneLineIT()

        Select Case Mes
            Case 1, 4, 7, 10
                ' First month of the quarter: eight rows from 254 to 380, 18 apart. Each failed
                ' row test adds 18 to cuy before the next row's four days are tested, so cuy
                ' already holds the right row when a day matches.
                cuy = 254

                If Dia = 1 Then
                    cux = cu2
                ElseIf Dia = 9 Then
                    cux = cu3
                ElseIf Dia = 17 Then
                    cux = cu4
                ElseIf Dia = 25 Then
                    cux = cu5
                Else
                    cuy = 272

                    If Dia = 2 Then
                        cux = cu2
                    ElseIf Dia = 10 Then
                        cux = cu3
                    ElseIf Dia = 18 Then
                        cux = cu4
                    ElseIf Dia = 26 Then
                        cux = cu5
                    Else
                        cuy = 290

                        If Dia = 3 Then
                            cux = cu2
                        ElseIf Dia = 11 Then
                            cux = cu3
                        ElseIf Dia = 19 Then
                            cux = cu4
                        ElseIf Dia = 27 Then
                            cux = cu5
                        Else
                            cuy = 308

                            If Dia = 4 Then
                                cux = cu2
                            ElseIf Dia = 12 Then
                                cux = cu3
                            ElseIf Dia = 20 Then
                                cux = cu4
                            ElseIf Dia = 28 Then
                                cux = cu5
                            Else
                                cuy = 326

                                If Dia = 5 Then
                                    cux = cu2
                                ElseIf Dia = 13 Then
                                    cux = cu3
                                ElseIf Dia = 21 Then
                                    cux = cu4
                                ElseIf Dia = 29 Then
                                    cux = cu5
                                Else
                                    cuy = 344

                                    If Dia = 6 Then
                                        cux = cu2
                                    ElseIf Dia = 14 Then
                                        cux = cu3
                                    ElseIf Dia = 22 Then
                                        cux = cu4
                                    ElseIf Dia = 30 Then
                                        cux = cu5
                                    Else
                                        cuy = 362

                                        If Dia = 7 Then
                                            cux = cu2
                                        ElseIf Dia = 15 Then
                                            cux = cu3
                                        ElseIf Dia = 23 Then
                                            cux = cu4
                                        ElseIf Dia = 31 Then
                                            cux = cu5
                                        Else
                                            ' The last row holds only days 8, 16 and 24, because
                                            ' 31 days fill 31 of the 32 cells. A Dia outside 1 to
                                            ' 31 falls through every test, leaving cuy at this
                                            ' last row and cux at whatever it held before.
                                            cuy = 380

                                            If Dia = 8 Then
                                                cux = cu2
                                            ElseIf Dia = 16 Then
                                                cux = cu3
                                            ElseIf Dia = 24 Then
                                                cux = cu4
                                            Else

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case 2, 5, 8, 11
                ' The second month of the quarter uses the same row and column layout shifted
                ' down. Its rows run from 410 to 536, starting 30 below the first block's last
                ' row.
                cuy = 410

                If Dia = 1 Then
                    cux = cu2
                ElseIf Dia = 9 Then
                    cux = cu3
                ElseIf Dia = 17 Then
                    cux = cu4
                ElseIf Dia = 25 Then
                    cux = cu5
                Else
                    cuy = 428

                    If Dia = 2 Then
                        cux = cu2
                    ElseIf Dia = 10 Then
                        cux = cu3
                    ElseIf Dia = 18 Then
                        cux = cu4
                    ElseIf Dia = 26 Then
                        cux = cu5
                    Else
                        cuy = 446

                        If Dia = 3 Then
                            cux = cu2
                        ElseIf Dia = 11 Then
                            cux = cu3
                        ElseIf Dia = 19 Then
                            cux = cu4
                        ElseIf Dia = 27 Then
                            cux = cu5
                        Else
                            cuy = 464

                            If Dia = 4 Then
                                cux = cu2
                            ElseIf Dia = 12 Then
                                cux = cu3
                            ElseIf Dia = 20 Then
                                cux = cu4
                            ElseIf Dia = 28 Then
                                cux = cu5
                            Else
                                cuy = 482

                                If Dia = 5 Then
                                    cux = cu2
                                ElseIf Dia = 13 Then
                                    cux = cu3
                                ElseIf Dia = 21 Then
                                    cux = cu4
                                ElseIf Dia = 29 Then
                                    cux = cu5
                                Else
                                    cuy = 500

                                    If Dia = 6 Then
                                        cux = cu2
                                    ElseIf Dia = 14 Then
                                        cux = cu3
                                    ElseIf Dia = 22 Then
                                        cux = cu4
                                    ElseIf Dia = 30 Then
                                        cux = cu5
                                    Else
                                        cuy = 518

                                        If Dia = 7 Then
                                            cux = cu2
                                        ElseIf Dia = 15 Then
                                            cux = cu3
                                        ElseIf Dia = 23 Then
                                            cux = cu4
                                        ElseIf Dia = 31 Then
                                            cux = cu5
                                        Else
                                            cuy = 536

                                            If Dia = 8 Then
                                                cux = cu2
                                            ElseIf Dia = 16 Then
                                                cux = cu3
                                            ElseIf Dia = 24 Then
                                                cux = cu4
                                            Else

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case 3, 6, 9, 12
                ' Third month of the quarter, rows 566 to 692, again 18 apart, with the same
                ' day-to-column mapping as the first two blocks.
                cuy = 566

                If Dia = 1 Then
                    cux = cu2
                ElseIf Dia = 9 Then
                    cux = cu3
                ElseIf Dia = 17 Then
                    cux = cu4
                ElseIf Dia = 25 Then
                    cux = cu5
                Else
                    cuy = 584

                    If Dia = 2 Then
                        cux = cu2
                    ElseIf Dia = 10 Then
                        cux = cu3
                    ElseIf Dia = 18 Then
                        cux = cu4
                    ElseIf Dia = 26 Then
                        cux = cu5
                    Else
                        cuy = 602

                        If Dia = 3 Then
                            cux = cu2
                        ElseIf Dia = 11 Then
                            cux = cu3
                        ElseIf Dia = 19 Then
                            cux = cu4
                        ElseIf Dia = 27 Then
                            cux = cu5
                        Else
                            cuy = 620

                            If Dia = 4 Then
                                cux = cu2
                            ElseIf Dia = 12 Then
                                cux = cu3
                            ElseIf Dia = 20 Then
                                cux = cu4
                            ElseIf Dia = 28 Then
                                cux = cu5
                            Else
                                cuy = 638

                                If Dia = 5 Then
                                    cux = cu2
                                ElseIf Dia = 13 Then
                                    cux = cu3
                                ElseIf Dia = 21 Then
                                    cux = cu4
                                ElseIf Dia = 29 Then
                                    cux = cu5
                                Else
                                    cuy = 656

                                    If Dia = 6 Then
                                        cux = cu2
                                    ElseIf Dia = 14 Then
                                        cux = cu3
                                    ElseIf Dia = 22 Then
                                        cux = cu4
                                    ElseIf Dia = 30 Then
                                        cux = cu5
                                    Else
                                        cuy = 674

                                        If Dia = 7 Then
                                            cux = cu2
                                        ElseIf Dia = 15 Then
                                            cux = cu3
                                        ElseIf Dia = 23 Then
                                            cux = cu4
                                        ElseIf Dia = 31 Then
                                            cux = cu5
                                        Else
                                            cuy = 692

                                            If Dia = 8 Then
                                                cux = cu2
                                            ElseIf Dia = 16 Then
                                                cux = cu3
                                            ElseIf Dia = 24 Then
                                                cux = cu4
                                            Else

                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select

        ' FormatNumber fixes two decimal places, so a TIncTax of 1234.5 prints as 1,234.50 when
        ' the current culture groups thousands with commas. The print call takes no arguments; b,
        ' cux and cuy are set just before it.
        b = FormatNumber(TIncTax, 2)
        Imprimir.PrintAlignRight()
    End Sub
    ''' <summary>
    ''' Fills the first page of the contribution report from the options and fields on frm and the
    ''' employer data in SysDatos. Each value is placed by assigning b, cux and cuy and then calling
    ''' an Imprimir routine. Each assignment must therefore come before its call, and a coordinate
    ''' that is not reassigned carries over from the previous item. The page reaches PrintNow at the
    ''' end only when ck1 is checked and ck7 is not.
    ''' </summary>
    Public Sub PrintDesIncP1(ByVal frm As ContribucionesDesInc)
        ' The template is extracted from the archive under AppDir by its file name; FileToSave
        ' names the copy under the AimPr folder.
        FileToOpen = "Des-Rev0612-P1.pdf"
        FilesDef.UnzipFile(AppDir & "AimPFiles\ImpDesInc17.dll", FileToOpen)
        FileToSave = AppDir & "AimPr\" & FileToOpen

        ' answer is tested right after the extraction. 255 shows the missing-PDF message through
        ' ErrMsgDialog and leaves before InitializePDFControl is called, so nothing is printed.
        If answer = 255 Then
            MsgId = "FaltaArchivoPDF"
            ErrMsgDialog.ShowDialog()
            Exit Sub
        Else
            With Imprimir
                ' PTy is assigned before InitializePDFControl runs. The progress bar on Imprimir
                ' is then advanced at fixed points, 10, 25, 35 and finally 100, as sections are
                ' placed.
                PTy = 1
                .InitializePDFControl()

                .ProgressBar1.Value = 10

                'NUM. PATRONO
                b1 = SysDatos.sNumPatDes

                ' The employer number is spread one character per box, ten boxes 10 units apart
                ' starting at x 130. Mid returns an empty string past the end, so a number shorter
                ' than ten characters leaves the trailing boxes blank. Characters after the tenth
                ' are not printed.
                cuy = 103
                b = Mid(b1, 1, 1)
                cux = 130
                .PrintText2()
                b = Mid(b1, 2, 1)
                cux = 140
                .PrintText2()
                b = Mid(b1, 3, 1)
                cux = 150
                .PrintText2()
                b = Mid(b1, 4, 1)
                cux = 160
                .PrintText2()
                b = Mid(b1, 5, 1)
                cux = 170
                .PrintText2()
                b = Mid(b1, 6, 1)
                cux = 180
                .PrintText2()
                b = Mid(b1, 7, 1)
                cux = 190
                .PrintText2()
                b = Mid(b1, 8, 1)
                cux = 200
                .PrintText2()
                b = Mid(b1, 9, 1)
                cux = 210
                .PrintText2()
                b = Mid(b1, 10, 1)
                cux = 220
                .PrintText2()

                'NUM. PATRONO
                b1 = SysDatos.sNumPatDes
                'NUM. PATRONO
                cuy = 480
                ' Second copy of the same ten characters, boxed the same way but at y 480, from x
                ' 340 to 430.
                b = Mid(b1, 1, 1)
                cux = 340
                .PrintText2()
                b = Mid(b1, 2, 1)
                cux = 350
                .PrintText2()
                b = Mid(b1, 3, 1)
                cux = 360
                .PrintText2()
                b = Mid(b1, 4, 1)
                cux = 370
                .PrintText2()
                b = Mid(b1, 5, 1)
                cux = 380
                .PrintText2()
                b = Mid(b1, 6, 1)
                cux = 390
                .PrintText2()
                b = Mid(b1, 7, 1)
                cux = 400
                .PrintText2()
                b = Mid(b1, 8, 1)
                cux = 410
                .PrintText2()
                b = Mid(b1, 9, 1)
                cux = 420
                .PrintText2()
                b = Mid(b1, 10, 1)
                cux = 430
                .PrintText2()
                'NOMBRE FORMAL PATRONO
                cux = 24
                ' Name and postal address block. cux stays at 24 for all three lines and only cuy
                ' moves, 15 apart.
                b = SysDatos.sNombrePat
                cuy = 145
                .PrintText2()
                b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                cuy = 160
                .PrintText2()
                ' b is passed to ZipChange before the city and country are put in front of it, so
                ' whatever ZipChange leaves in b ends the third line.
                b = SysDatos.sZipP
                ZipChange(b)
                b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & b
                cuy = 175
                .PrintText2()
                ''reports for quater
                If frm.rbT1.Checked = True Then
                    b = "Cubre del 1ro de Enero al 31 de Marzo del " & AnoInUse
                End If
                If frm.rbT2.Checked = True Then
                    b = "Cubre de 1ro de Abril al 30 de Junio del " & AnoInUse
                End If
                If frm.rbT3.Checked = True Then
                    b = "Cubre de 1ro de Julio al 30 de Septiembre del " & AnoInUse
                End If
                If frm.rbT4.Checked = True Then
                    b = "Cubre de 1ro de Octubre al 31 de Diciembre del " & AnoInUse
                End If
                cux = 24
                cuy = 200
                .PrintText2()
                'NOMBRE FORMAL PATRONO
                cux = 24
                ' The same name and address are repeated at y 470 to 500, again from the P address
                ' fields.
                b = SysDatos.sNombrePat
                cuy = 470
                .PrintText2()
                b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                cuy = 485
                .PrintText2()
                b = SysDatos.sZipP
                ZipChange(b)
                b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & b
                cuy = 500
                .PrintText2()

                ' rbA1 or rbA3 prints the name with the F address fields at x 40 and marks the box
                ' at x 176, y 553. rbA3 passes both this test and the next one, so both address
                ' blocks print and the same mark is drawn twice in one spot.
                If frm.rbA1.Checked = True Or frm.rbA3.Checked = True Then
                    cux = 40
                    b = SysDatos.sNombrePat
                    cuy = 248
                    .PrintText2()
                    b = Trim(SysDatos.sDir1F) & " " & Trim(SysDatos.sDir2F)
                    cuy = 272
                    .PrintText2()
                    b = SysDatos.sZipF
                    ZipChange(b)
                    b = Trim(SysDatos.sCiudadF) & " " & Trim(SysDatos.sPaisF) & " " & b
                    cuy = 296
                    .PrintText2()
                    b = "X"
                    cuy = 553
                    cux = 176
                    .PrintText2()
                End If

                ' This block uses the P address fields at x 332, y 96 to 145, and marks the same
                ' box as the block above.
                If frm.rbA2.Checked = True Or frm.rbA3.Checked = True Then
                    cux = 332
                    b = SysDatos.sNombrePat
                    cuy = 96
                    .PrintText2()
                    b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P)
                    cuy = 122
                    .PrintText2()
                    b = SysDatos.sZipP
                    ZipChange(b)
                    b = Trim(SysDatos.sCiudadP) & " " & Trim(SysDatos.sPaisP) & " " & b
                    cuy = 145
                    .PrintText2()
                    b = "X"
                    cuy = 553
                    cux = 176
                    .PrintText2()
                End If

                .ProgressBar1.Value = 25

                ' Each checked option among ck2 to ck6 draws an X at its own fixed spot. ck2 and
                ' ck3 share row 553 with the box above; ck4 to ck6 sit in one column at x 327, 15
                ' apart.
                If frm.ck2.Checked = True Then
                    b = "X"
                    cuy = 553
                    cux = 100
                    .PrintText2()
                End If
                If frm.ck3.Checked = True Then
                    b = "X"
                    cuy = 553
                    cux = 21
                    .PrintText2()
                End If
                If frm.ck4.Checked = True Then
                    b = "X"
                    cuy = 190
                    cux = 327
                    .PrintText2()
                End If
                If frm.ck5.Checked = True Then
                    b = "X"
                    cuy = 205
                    cux = 327
                    .PrintText2()
                End If
                If frm.ck6.Checked = True Then
                    b = "X"
                    cuy = 220
                    cux = 327
                    .PrintText2()
                End If
                'NUM SS 

                b = SSFormatP(SysDatos.sNumPatSS)
                ' Printed whatever options are set on frm, like the employer number and the
                ' address blocks.
                cuy = 359
                cux = 80
                .PrintText2()

                ' Signer block, printed only for rbE1 or rbE2. It places the contact person (rbF1)
                ' or the owner or representative (rbF2) at the same spot, then the date and the
                ' phone.
                If frm.rbE1.Checked = True Or frm.rbE2.Checked = True Then
                    If frm.rbF1.Checked = True Then
                        b = frm.tbPerCont.Text
                        cuy = 284
                        cux = 410
                        .PrintText2()
                    End If
                    If frm.rbF2.Checked = True Then
                        b = frm.tbDuenoRep.Text
                        cuy = 284
                        cux = 410
                        .PrintText2()
                    End If
                    ' Today's date is first written as dd/MM/yyyy text, and that string, not the
                    ' date value, is what FechaTextoEspanol receives.
                    c = Format(Today, "dd/MM/yyyy")
                    b = FechaTextoEspanol(c)
                    cuy = 308
                    cux = 400
                    .PrintText2()
                    b = frm.mTelPCont.Text
                    ' FormatTel gets the control's masked text and 0, and its result replaces b
                    ' before printing.
                    b = FormatTel(b, 0)
                    cuy = 355
                    cux = 416
                    .PrintText2()
                End If

                ' Short quarter code: the year in use, a hyphen and the quarter number, so the
                ' second quarter gives the year followed by -2. If no rbT option is checked, b
                ' keeps whatever the phone or SS step left in it.
                If frm.rbT1.Checked = True Then
                    b = AnoInUse & "-" & 1
                End If

                If frm.rbT2.Checked = True Then
                    b = AnoInUse & "-" & 2
                End If

                If frm.rbT3.Checked = True Then
                    b = AnoInUse & "-" & 3
                End If

                If frm.rbT4.Checked = True Then
                    b = AnoInUse & "-" & 4
                End If

                ' Printed on the same row as the second copy of the employer number, to its right
                ' at x 520.
                cuy = 480
                cux = 520
                .PrintText2()

                ' The three mNum fields share row 546 and are placed at x 330, 430 and 540.
                cuy = 546
                b = frm.mNum1.Text
                cux = 330
                .PrintText2()

                b = frm.mNum2.Text
                cux = 430
                .PrintText2()

                b = frm.mNum3.Text
                cux = 540
                .PrintText2()

                'Renglon  B -  Salarios

                cux = 390

                ' Amounts column at x 390. cux is set once and reused by every following
                ' PrintAlignRight2 call, so changing cux partway through the column shifts every
                ' row after it. Rows are 27 apart from 610 to 718, and the last one is at 748. The
                ' control text prints as typed, with no FormatNumber as in PrintOneLineIT.
                b = frm.un01.Text
                cuy = 610      ' SALARIOS

                .PrintAlignRight2()

                b = frm.un02.Text  'PROPINAS
                cuy = 637
                .PrintAlignRight2()

                b = frm.un03.Text  'HEALTH
                cuy = 664
                .PrintAlignRight2()

                b = frm.un04.Text  'EITC
                cuy = 691
                .PrintAlignRight2()

                b = frm.un13.Text  ' Accidentales
                cuy = 718
                .PrintAlignRight2()

                b = frm.un11.Text  ' Tips en Incapacidad
                cuy = 748
                .PrintAlignRight2()
                .ProgressBar1.Value = 35

                'C Trabaj/Ocu
                cux = 500

                ' The second amounts column, at x 500, uses the same rows as the first but skips
                ' 691, so un14 goes straight to 718.
                b = frm.un05.Text  'SEC
                cuy = 610
                .PrintAlignRight2()

                b = frm.un06.Text  'CSC
                cuy = 637
                .PrintAlignRight2()

                b = frm.un07.Text  'Falta
                cuy = 664

                .PrintAlignRight2()

                b = frm.un14.Text ' Pagos 403b 
                cuy = 718
                .PrintAlignRight2()

                b = frm.un12.Text  ' OT 2021
                cuy = 748
                .PrintAlignRight2()

                'Renglón E -  ByE

                cux = 240 ' Inventario
                ' The small section at x 240 holds un08 and un09 on rows 664 and 691. un10 is
                ' printed only after cux moves to 290, on row 664.
                b = frm.un08.Text
                cuy = 664
                .PrintAlignRight2()

                b = frm.un09.Text ' Valor Automovil
                cuy = 691
                .PrintAlignRight2()

                cux = 290
                b = frm.un10.Text  ' Imp Inc Ret
                cuy = 664
                .PrintAlignRight2()
                ''REPORTES

                If frm.ck1.Checked = True And frm.ck7.Checked = False Then
                    ' Output happens only when ck1 is checked and ck7 is not; otherwise the sub
                    ' returns without calling PrintNow. The progress bar is set to 100 before
                    ' printing and reset to 0 afterwards.
                    .ProgressBar1.Value = 100
                    .PrintNow()
                    .ProgressBar1.Value = 0
                End If

            End With
        End If
    End Sub

End Module
