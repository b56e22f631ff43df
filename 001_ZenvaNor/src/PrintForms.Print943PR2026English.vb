Imports System.Data.SqlClient
Imports Gnostice.PDFOne
Imports ZenvaNor.Variables


Partial Module PrintForms
	Public Sub Print943PR2026_EN(frm As Contribuciones943)
		Dim lcMes As String
		' The template is extracted first, and FileToSave is set to its path under AimPr; when
		' answer is 255 after extraction, the missing-file message is shown and the sub ends
		' before anything is printed.
		FileToOpen = "Forma 943 EN Page 1 and 2.pdf"
		UnzipFile(AppDir & "AimPFiles\Imp94x26.dll", FileToOpen)
		FileToSave = AppDir & "AimPr\" & FileToOpen
		If answer = 255 Then
			MsgId = "FaltaArchivoPDF" : ErrMsgDialog.ShowDialog() : Exit Sub
		End If
		' Every field below is placed by setting the text in b and the position in cux and cuy
		' before a print call, so these three globals must be set together each time.
		With Imprimir
			PTy = 1 : MargL = 0 : MargR = 0 : MargT = 0 : MargB = 0
			.InitializePDFControl()
			.ProgressBar1.Value = 10
			CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 1
			' Hyphens are stripped so the nine characters can go one per box, all on y 113. For
			' example, "12-3456789" becomes "123456789": character 1 prints at x 161 and character
			' 9 at x 375.
			c = Replace(SSFormatP(SysDatos.sNumPatSS), "-", "")
			Dim j As Integer()
			j = {161, 186, 224, 249, 275, 300, 325, 350, 375}
			cuy = 113
			Dim i As Integer
			For i = 0 To 8
				cux = j(i)
				' Mid returns an empty string past the end of c, so a shorter number leaves the
				' trailing boxes blank.
				b = Microsoft.VisualBasic.Mid(c, i + 1, 1)
				.PrintText2()
			Next
			b = SysDatos.sNombrePat : cuy = 137 : cux = 142 : .PrintText2()
			b = Trim(SysDatos.sDir1P) & " " & Trim(SysDatos.sDir2P) : cuy = 184 : cux = 85 : .PrintText2()
			cuy = 214 : b = Trim(SysDatos.sCiudadP) : cux = 85 : .PrintText2()
			b = Trim(SysDatos.sPaisP) : cux = 278 : .PrintText2()
			b = SysDatos.sZipP
			ZipChange(b)
			cux = 320 : .PrintText2()
			If frm.ck4.Checked Then b = "x" : cuy = 119 : cux = 564 : .PrintText2()
			If frm.ck0.Checked Then b = "x" : cuy = 161 : cux = 564 : .PrintText2()
			b = CType(frm.un54.Value, String) : cuy = 291 : cux = 540 : .PrintText2()
			.ProgressBar1.Value = 20
			' cu0 and cu1 hold the two amount columns at x 342 and 486, and the rows below step
			' down by 24.
			cu0 = 342 : cu1 = 486
			cux = cu0 : cuy = 316
			b = FormatNumber(frm.un28.Value, 2) : .PrintAlignRight2()
			cuy = 364 : b = FormatNumber(frm.un31.Value, 2) : .PrintAlignRight2()
			cuy = 412 : b = FormatNumber(frm.un55.Value, 2) : .PrintAlignRight2()
			cux = cu1 : cuy = 340 : b = FormatNumber(frm.un30.Value, 2) : .PrintAlignRight2()
			cuy = 388 : b = FormatNumber(frm.un33.Value, 2) : .PrintAlignRight2()
			cuy = 436 : b = FormatNumber(frm.un57.Value, 2) : .PrintAlignRight2()
			cuy = 484 : b = FormatNumber(frm.un34.Value, 2) : .PrintAlignRight2()
			cuy = 508 : b = FormatNumber(frm.un35.Value, 2) : .PrintAlignRight2()
			cuy = 532 : b = FormatNumber(frm.un36.Value, 2) : .PrintAlignRight2()
			cuy = 586 : cux = cu1 : b = FormatNumber(frm.un36.Value, 2) : .PrintAlignRight2()
			cuy = 610 : cux = cu1 : b = FormatNumber(frm.un37.Value, 2) : .PrintAlignRight2()
			cuy = 634 : cux = cu1 : b = FormatNumber(frm.un38.Value, 2) : .PrintAlignRight2()
			' The tax-due amount and its two checkboxes print only when un39 is positive; zero or
			' negative leaves them blank.
			If frm.un39.Value > 0 Then ' Tax Due
				cuy = 658 : cux = 342 : b = FormatNumber(frm.un39.Value, 2) : .PrintAlignRight2()
				If frm.rbA1.Checked Then b = "x" : cuy = 677 : cux = 119 : .PrintText()
				If frm.rbA2.Checked Then b = "x" : cuy = 677 : cux = 219 : .PrintText()
			End If
			' Val reads the leading digits of the first five characters. "12345…" gives 12345 and
			' adds the watermark and filing stamp, while a blank or non-numeric label gives 0 and
			' adds nothing.
			If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then

				.PrintWater()
				cux = 20 : cuy = 19 : b = "Filing Date: " & frm.lbFechaSom.Text
				.PrintReduceText(6)
				cuy = 26 : b = "EFile Submission ID: " & frm.lbNumConf.Text
				.PrintReduceText(6)
			End If
			.ProgressBar1.Value = 40
			CType(.PdfPrinter.Document, CstPDFDoc).CurrentPageNo = 2
			b = SysDatos.sNombrePat : cuy = 60 : cux = 40 : .PrintText2()
			b = SSFormatP(SysDatos.sNumPatSS) : cuy = 60 : cux = 410 : .PrintText2()
			Dim TotalSal As Decimal
			' The monthly grid prints only when un65 is at least 2500 and ck5 is unchecked. When
			' ck5 is checked, the box at y 87 is marked instead, and Print943A may run near the
			' end.
			If frm.un65.Value >= 2500 Then
				If Not frm.ck5.Checked Then
					b = "x" : cuy = 102 : cux = 563 : .PrintText()
					' cu0 to cu3 are four column x positions and cu4 to cu6 three row y positions.
					' So un41 to un43 fill column one from top to bottom, un44 to un46 fill column
					' two, and so on through un52.
					cu0 = 89 : cu1 = 211 : cu2 = 333 : cu3 = 448
					cu4 = 154 : cu5 = 184 : cu6 = 214
					b = FormatNumber(frm.un41.Value, 2) : cuy = cu4 : cux = cu0 : .PrintAlignRight2()
					b = FormatNumber(frm.un42.Value, 2) : cuy = cu5 : cux = cu0 : .PrintAlignRight2()
					b = FormatNumber(frm.un43.Value, 2) : cuy = cu6 : cux = cu0 : .PrintAlignRight2()
					b = FormatNumber(frm.un44.Value, 2) : cuy = cu4 : cux = cu1 : .PrintAlignRight2()
					b = FormatNumber(frm.un45.Value, 2) : cuy = cu5 : cux = cu1 : .PrintAlignRight2()
					b = FormatNumber(frm.un46.Value, 2) : cuy = cu6 : cux = cu1 : .PrintAlignRight2()

					b = FormatNumber(frm.un47.Value, 2) : cuy = cu4 : cux = cu2 : .PrintAlignRight2()
					b = FormatNumber(frm.un48.Value, 2) : cuy = cu5 : cux = cu2 : .PrintAlignRight2()
					b = FormatNumber(frm.un49.Value, 2) : cuy = cu6 : cux = cu2 : .PrintAlignRight2()

					b = FormatNumber(frm.un50.Value, 2) : cuy = cu4 : cux = cu3 : .PrintAlignRight2()
					b = FormatNumber(frm.un51.Value, 2) : cuy = cu5 : cux = cu3 : .PrintAlignRight2()
					b = FormatNumber(frm.un52.Value, 2) : cuy = cu6 : cux = cu3 : .PrintAlignRight2()
					TotalSal = 0
					' The total re-reads the same twelve editors by name, and Find(…)(0) requires
					' each of them to exist. A Nothing value converts to 0 here.
					For i = 41 To 52
						TotalSal += CDec(CType(frm.Controls.Find("un" & i, True)(0), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value)
					Next
					b = FormatNumber(TotalSal, 2) : cuy = 238 : cux = cu3 : .PrintAlignRight2()
				Else
					b = "x" : cuy = 87 : cux = 563 : .PrintText()
				End If
			End If
			.ProgressBar1.Value = 60
			' A checked ck3 prints the designee's name, phone and a five-box PIN, with boxes 22
			' apart; otherwise only the box at y 359 is marked.
			If frm.ck3.Checked Then
				b = "x" : cuy = 317 : cux = 47 : .PrintText()
				b = frm.tbPerCont.Text : cuy = 316 : cux = 235 : .PrintText()
				b = FormatTel(frm.mTelPCont.Text, 0) : cux = 437 : .PrintText()
				c = frm.mPerPin.Text
				cuy = 338
				Dim h() As Integer = {415, 437, 459, 481, 503}
				For i = 0 To 4
					cux = h(i)
					b = Mid(c, i + 1, 1)
					.PrintText()
				Next
			Else
				b = "x" : cuy = 359 : cux = 47 : .PrintText()
			End If
			' The date defaults to today, and ck6 replaces it with the entered date; lcMes is
			' reused as the preparer's date below.
			lcMes = Format(Today, "MM/dd/yyyy")
			If frm.ck6.Checked Then
				c = frm.mFechaImp.Text
				lcMes = FormatFecha(c)
			End If
			b = lcMes : cuy = 471 : cux = 113 : .PrintText() ' Fecha

			' rbF1 signs with the contact person and rbF2 with the owner; with neither selected,
			' the signer lines stay blank but the date still prints.
			If frm.rbF1.Checked Then
				b = frm.tbPerCont.Text : cuy = 417 : cux = 395 : .PrintText()
				b = frm.tbPerPos.Text : cuy = 441 : cux = 395 : .PrintText()
				b = FormatTel(frm.mTelPCont.Text, 0) : cuy = 471 : cux = 431 : .PrintText()
			ElseIf frm.rbF2.Checked Then
				b = frm.tbDuenoRep.Text : cuy = 417 : cux = 395 : .PrintText()
				b = frm.tbDuenoTit.Text : cuy = 441 : cux = 395 : .PrintText()
				b = FormatTel(frm.mDuenoTel.Text, 0) : cuy = 471 : cux = 431 : .PrintText()
			End If
			.ProgressBar1.Value = 80
			If frm.rbE1.Checked OrElse frm.rbE2.Checked Then
				b = DatosPrep.EspNom : cuy = 524 : cux = 127 : .PrintText()
				b = lcMes : cuy = 548 : cux = 455 : .PrintText()  ' Fecha
				' When EspCProp is set, the self-employed box is marked and the preparer's own
				' name fills the firm line. Otherwise the firm's name and number are printed.
				If Not DatosPrep.EspCProp Then
					b = DatosPrep.EspNomPatr : cuy = 578 : cux = 127 : .PrintText()
					b = SSFormatP(DatosPrep.EspSSPatr) : cuy = 578 : cux = 455 : .PrintText()
				Else
					b = "x" : cuy = 501 : cux = 563 : .PrintText2()
					b = DatosPrep.EspNom : cuy = 578 : cux = 127 : .PrintText()
				End If
				b = DatosPrep.EspTel : cuy = 602 : cux = 455 : .PrintText()
				b = Trim(DatosPrep.EspDir1 & " " & DatosPrep.EspDir2) : cuy = 602 : cux = 127 : .PrintText()
				b = DatosPrep.EspMun : cuy = 626 : cux = 127 : .PrintText()
				b = DatosPrep.EspPais : cux = 349 : .PrintText()
				b = DatosPrep.EspZip : b = ZipChange(b) : cux = 455 : .PrintText()
				If frm.rbE2.Checked Then b = frm.tbNumPtin.Text : cuy = 524 : cux = 455 : .PrintText()

			End If

			' Page 2 is current at this point, so this stamps page 2 the same way page 1 was
			' stamped.
			If Val(Left(frm.lbNumConf.Text, 5)) > 0 Then
				.PrintWater()
				cux = 20 : cuy = 19 : b = "Filing Date: " & frm.lbFechaSom.Text
				.PrintReduceText(6)
				cuy = 26 : b = "EFile Submission ID: " & frm.lbNumConf.Text
				.PrintReduceText(6)
			End If
			' The schedule is added before PrintNow under the same condition that marked its box
			' on page 2, and it is skipped when ck2 is checked.
			If frm.un65.Value >= 2500 Then
				If frm.ck5.Checked AndAlso Not frm.ck2.Checked Then
					Print943A(frm)
				End If
			End If

			.ProgressBar1.Value = 100
			.PrintNow()
		End With
	End Sub

End Module
