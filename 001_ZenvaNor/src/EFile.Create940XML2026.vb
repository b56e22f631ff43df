Imports System.IO
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Text
Imports System.Text.Encoding

Partial Module EFile

    ''' <summary>
    ''' Writes manifest.xml into ETransDir line by line as plain strings. Its TIN is built with the
    ''' same FlagM rule that Create940XML2026 uses for the EIN, so the manifest and the return name
    ''' the same employer.
    ''' </summary>
    Public Sub Create940Manifest(ByVal frm As Contribuciones940)
        frm.UseWaitCursor = True
        XMLFile = "\manifest.xml"
        FileToSave = ETransDir & XMLFile

        Try
            ' Any file left from an earlier run is removed, and the error raised when no file
            ' exists is swallowed. The writer below opens with append False, so it would overwrite
            ' the file in any case.
            Kill(FileToSave) 'borro el archivo si inicialmente habia quedado
        Catch
        End Try

        ' The period is always the full calendar year in AnoinUse. For example, an AnoinUse of
        ' 2025 gives 2025-01-01 and 2025-12-31.
        taxPeriodBeg = AnoinUse & "-01-01"
        taxPeriodEnd = AnoinUse & "-12-31"

        Dim EFileWriter As StreamWriter = New StreamWriter(FileToSave, False)

        ' Chr(34) supplies the double quotes. The declaration names UTF-8, which matches the
        ' default encoding of a StreamWriter opened from a path.
        c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        EFileWriter.WriteLine(c)
        EFileWriter.WriteLine("<IRSSubmissionManifest xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">")
        EFileWriter.WriteLine("<SubmissionId>" & sbn & "</SubmissionId>")
        EFileWriter.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        EFileWriter.WriteLine("<TaxYr>" & AnoinUse & "</TaxYr>")
        EFileWriter.WriteLine("<GovernmentCd>IRS</GovernmentCd>")
        EFileWriter.WriteLine("<FederalSubmissionTypeCd>940</FederalSubmissionTypeCd>")
        EFileWriter.WriteLine("<TaxPeriodBeginDt>" & taxPeriodBeg & "</TaxPeriodBeginDt>")
        EFileWriter.WriteLine("<TaxPeriodEndDt>" & taxPeriodEnd & "</TaxPeriodEndDt>")
        ' When FlagM is 1, the first two characters are replaced by "00" and the next seven are
        ' kept. For example, "661234567" becomes "00" plus "1234567", giving "001234567". Any
        ' characters past the ninth are dropped.
        c = SysDatos.sNumPatSS
        If FlagM = 1 Then
            c = "00" & Mid(c, 3, 7)
        End If
        EFileWriter.WriteLine("<TIN>" & c & "</TIN>")
        EFileWriter.WriteLine("</IRSSubmissionManifest>")
        EFileWriter.Close()

        ' LabelEspera3 marks the manifest step as done, and LabelEspera4 does the same for the
        ' return.
        frm.LabelEspera3.ForeColor = Color.Red
        frm.LabelEspera3.Text = "Completado"
        frm.Refresh()

    End Sub

    ''' <summary>
    ''' Builds submission.xml in ETransDir. It writes the ReturnHeader and the IRS940 document, then
    ''' closes the file. When ck11 is checked, it calls Create940IRSPayment. Finally it reopens the
    ''' file to append the closing ReturnData and Return tags, so the payment output, if any, sits
    ''' inside ReturnData.
    ''' </summary>
    Public Sub Create940XML2026(ByVal frm As Contribuciones940)
        Dim perCont As String = ""
        Dim EFileWriter As StreamWriter
        Dim dt As DateTime, todayString As String
        Dim DeviceID As String

        frm.UseWaitCursor = True

        XMLFile = "\submission.xml"
        FileToSave = ETransDir & XMLFile

        Try
            Kill(FileToSave) 'borro el archivo si inicialmente habia quedado
        Catch
        End Try

        EFileWriter = New StreamWriter(FileToSave, False)

        c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        EFileWriter.WriteLine(c)

        ' ib carries the schema version placed in the returnVersion attribute.
        ib = "2026v2.0"
        c = "<Return xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " returnVersion=" & Chr(34) & ib & Chr(34) & " xmlns:xsd=" & Chr(34) & "http://www.w3.org/2001/XMLSchema" & Chr(34) & " xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">"
        EFileWriter.WriteLine(c)

        ' The header always declares zero binary attachments.
        c = "<ReturnHeader binaryAttachmentCnt=" & Chr(34) & "0" & Chr(34) & ">"
        EFileWriter.WriteLine(c)
        c = "<ReturnTypeCd>940</ReturnTypeCd>"
        EFileWriter.WriteLine(c)

        ' The time is taken in UTC, so the literal Z suffix in the format is accurate. T and Z are
        ' copied as plain characters, producing a form like 2026-03-02T14:05:09Z.
        dt = DateTime.UtcNow
        todayString = dt.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & todayString & "</ReturnTs>"
        EFileWriter.WriteLine(c)

        c = "<SoftwareId>26887679</SoftwareId>"
        EFileWriter.WriteLine(c)
        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        EFileWriter.WriteLine(c)

        ' Everything in this block and in the security block is fixed text. The only exception is
        ' the device ID.
        EFileWriter.WriteLine("<AdditionalFilerInformation>")
        EFileWriter.WriteLine("<AtSubmissionFilingGrp>")
        EFileWriter.WriteLine("<RefundProductElectionInd>false</RefundProductElectionInd>")
        EFileWriter.WriteLine("<RefundDisbursementGrp>")
        EFileWriter.WriteLine("<RefundDisbursementCd>0</RefundDisbursementCd>")
        EFileWriter.WriteLine("</RefundDisbursementGrp>")
        EFileWriter.WriteLine("</AtSubmissionFilingGrp>")
        EFileWriter.WriteLine("</AdditionalFilerInformation>")

        EFileWriter.WriteLine("<FilingSecurityInformation>")
        EFileWriter.WriteLine("<IPAddress>")
        EFileWriter.WriteLine("<IPv4AddressTxt>203.0.113.24</IPv4AddressTxt>")
        EFileWriter.WriteLine("</IPAddress>")
        EFileWriter.WriteLine("<TotalPreparationSubmissionTs>600</TotalPreparationSubmissionTs>")
        EFileWriter.WriteLine("<TotActiveTimePrepSubmissionTs>600</TotActiveTimePrepSubmissionTs>")
        EFileWriter.WriteLine("<AuthenticationReviewCd>0</AuthenticationReviewCd>")
        EFileWriter.WriteLine("<VendorControlNum>0000000000008060</VendorControlNum>")
        EFileWriter.WriteLine("<AuthenticationReviewTxt>NONE</AuthenticationReviewTxt>")

        ' One device ID is read once and written as both the creation device and the filing
        ' device.
        DeviceID = CStr(GetComputerInfo.GetDeviceID(""))
        EFileWriter.WriteLine("<AtSubmissionCreationDeviceId>" & DeviceID & "</AtSubmissionCreationDeviceId>")
        EFileWriter.WriteLine("<AtSubmissionFilingDeviceId>" & DeviceID & "</AtSubmissionFilingDeviceId>")
        EFileWriter.WriteLine("</FilingSecurityInformation>")

        EFileWriter.WriteLine("<TaxYr>" & AnoinUse & "</TaxYr>")

        EFileWriter.WriteLine("<Filer>")
        ' The EIN is derived with the same FlagM rule as the manifest TIN, and the two must stay
        ' identical.
        c = SysDatos.sNumPatSS
        If FlagM = 1 Then
            c = "00" & Mid(c, 3, 7)
        End If
        EFileWriter.WriteLine("<EIN>" & c & "</EIN>")
        ' When sTipoEnt is 1, the business name comes from tbDuenoRep and sNombrePat becomes the
        ' trade name. Otherwise sNombrePat is the business name. EFileCharRelease works on the
        ' shared variable c, so each call comes after c is assigned and before c is written.
        If SysDatos.sTipoEnt = 1 Then
            valor1 = ""
            valor = ""
            EFileWriter.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            EFileCharRelease()
            valor1 = c
            EFileWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            EFileWriter.WriteLine("</BusinessName>")
            c = SysDatos.sNombrePat
            EFileCharRelease()
            If c <> "" Then
                EFileWriter.WriteLine("<TradeName>")
                EFileWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                EFileWriter.WriteLine("</TradeName>")
                ParseNombrePropio2()
                c = ChangeChar(valor3, " ", "")
                ' The name control is the first four characters after all spaces are removed. For
                ' example, valor3 "ACME SUPPLY" becomes "ACMESUPPLY" and then "ACME". If
                ' sNombrePat is empty, valor stays empty.
                valor = Mid(c, 1, 4)
            End If
        Else
            valor1 = ""
            EFileWriter.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            If c <> "" Then
                EFileCharRelease()
                valor1 = c
                EFileWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                EFileWriter.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            EFileWriter.WriteLine("</BusinessName>")
            c = SysDatos.sNombrePat
            EFileCharRelease()
            ' Same name-control rule, here applied to sNombrePat. For example, "LA CASA" becomes
            ' "LACA".
            c = ChangeChar(c, " ", "")
            valor = Mid(c, 1, 4)
        End If
        EFileWriter.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")
        EFileWriter.WriteLine("<USAddress>")
        ' Both address lines are joined with one space, trimmed, and cut to 35 characters after
        ' EFileCharRelease has run.
        c = Trim(SysDatos.sDir1P & " " & Trim(SysDatos.sDir2P))
        EFileCharRelease()
        If c.Length > 35 Then c = c.Substring(0, 35)
        EFileWriter.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        EFileWriter.WriteLine("<CityNm>" & SysDatos.sCiudadP & "</CityNm>")
        ' sPaisP is written as the state code here and again as FUTAStateCd in the IRS940
        ' document.
        EFileWriter.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        EFileWriter.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        EFileWriter.WriteLine("</USAddress>")
        EFileWriter.WriteLine("</Filer>")

        EFileWriter.WriteLine("<OriginatorGrp>")
        EFileWriter.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        c = "ERO"
        EFileWriter.WriteLine("<OriginatorTypeCd>" & c & "</OriginatorTypeCd>")
        EFileWriter.WriteLine("</OriginatorGrp>")

        'Datos del pin----------------------------------------------------------------------------
        b1 = Trim(DatosPrep.EspReg)
        ' The form value always wins. If it differs from EspReg, it is used trimmed. If it is
        ' equal, EspReg already holds the same text.
        If b1 <> frm.mPerPin.Text Then b1 = Trim(frm.mPerPin.Text)

        ' The signature date uses the local date, while ReturnTs uses the UTC time.
        todayString = Date.Now.ToString("yyyy-MM-dd")

        EFileWriter.WriteLine("<PractitionerPINGrp>")
        EFileWriter.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")
        EFileWriter.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")
        ' rbF1 takes the signer and title from the contact fields, and rbF2 takes them from the
        ' owner fields. If neither is checked, both elements are written empty, because perCont
        ' starts as "".
        If frm.rbF1.Checked = True Then perCont = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked = True Then perCont = Trim(frm.tbDuenoRep.Text)
        EFileWriter.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(perCont) & "</TaxpayerNm>")
        If frm.rbF1.Checked = True Then perCont = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked = True Then perCont = Trim(frm.tbDuenoTit.Text)
        EFileWriter.WriteLine("<Title>" & System.Security.SecurityElement.Escape(perCont) & "</Title>")

        EFileWriter.WriteLine("<TaxpayerSignatureDt>" & todayString & "</TaxpayerSignatureDt>")
        EFileWriter.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        EFileWriter.WriteLine("<PractitionerPIN>" & Trim(frm.tbNumPPin.Text) & "</PractitionerPIN>")
        EFileWriter.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        EFileWriter.WriteLine("</PractitionerPINGrp>")

        EFileWriter.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")

        ' The designee group is written only when ck8 is checked and tbPerCont is non-empty.
        ' Otherwise the No indicator is written. The designee PIN is read from mPerPin, the same
        ' field that supplied TaxpayerPIN.
        If frm.ck8.Checked = True And frm.tbPerCont.Text <> "" Then
            EFileWriter.WriteLine("<DiscussWithThirdPartyYesGrp>")
            EFileWriter.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")
            EFileWriter.WriteLine("<ThirdPartyDesigneeNm>" & System.Security.SecurityElement.Escape(Trim(frm.tbPerCont.Text)) & "</ThirdPartyDesigneeNm>")
            EFileWriter.WriteLine("<ThirdPartyDesigneePhoneNum>" & Trim(frm.mTelPCont.Text) & "</ThirdPartyDesigneePhoneNum>")
            EFileWriter.WriteLine("<ThirdPartyDesigneePIN>" & Trim(frm.mPerPin.Text) & "</ThirdPartyDesigneePIN>")
            EFileWriter.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            EFileWriter.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        EFileWriter.WriteLine("</ReturnHeader>")
        '-----------------------------------end RetHeader---------------------------------------

        b = 1
        ' documentCnt is 1 for the IRS940 document alone, or 2 when ck11 adds the payment. The
        ' count has to agree with what ends up inside ReturnData.
        If frm.ck11.Checked = True Then b = b + 1
        c = "documentCnt=" & Chr(34) & b & Chr(34)
        EFileWriter.WriteLine("<ReturnData " & c & ">")

        ' The IRS940 document always carries documentId "A".
        EFileWriter.WriteLine("<IRS940 documentId=" & Chr(34) & "A" & Chr(34) & ">")

        ' Each indicator element appears only when its checkbox is checked. No false value is ever
        ' written.
        If frm.ck2.Checked = True Then EFileWriter.WriteLine("<SuccessorEmployerInd>X</SuccessorEmployerInd>")
        If frm.ck3.Checked = True Then EFileWriter.WriteLine("<NoPaymentsToEmployeesInd>X</NoPaymentsToEmployeesInd>")
        If frm.ck4.Checked = True Then EFileWriter.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")

        b1 = SysDatos.sPaisP
        EFileWriter.WriteLine("<FUTAStateCd>" & b1 & "</FUTAStateCd>")
        ' Each amount is copied from its form control into the shared variable b. It is written
        ' only when Val gives more than zero, so a zero or negative amount omits the element
        ' entirely.
        b = frm.un12.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<WagesAmt>" & b & "</WagesAmt>")
        b = frm.un13.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<WagesOverLimitAmt>" & b & "</WagesOverLimitAmt>")
        b = frm.un13.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<TotalExemptWagesAmt>" & b & "</TotalExemptWagesAmt>")
        b = frm.un14.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<TotalTaxableWagesAmt>" & b & "</TotalTaxableWagesAmt>")
        b = frm.un15.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<FUTATaxBeforeAdjustmentAmt>" & b & "</FUTATaxBeforeAdjustmentAmt>")
        b = frm.un15.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<FUTATaxAfterAdjustmentAmt>" & b & "</FUTATaxAfterAdjustmentAmt>")

        b = frm.un09.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")
        b = frm.un10.Value
        If Val(b) > 0 Then EFileWriter.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        b = frm.un11.Value
        ' The overpayment group appears only for a positive un11. Inside it, ck6 and ck7 each add
        ' their own indicator independently.
        If Val(b) > 0 Then
            EFileWriter.WriteLine("<OverpaymentGrp>")
            EFileWriter.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            If frm.ck6.Checked = True Then EFileWriter.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
            If frm.ck7.Checked = True Then EFileWriter.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
            EFileWriter.WriteLine("</OverpaymentGrp>")
        End If

        ' Quarterly liabilities are written only when un15 is strictly above 500. For example, 500
        ' exactly omits them, while 500.01 includes them. Each quarter is still skipped when its
        ' own amount is not positive.
        If frm.un15.Value > 500 Then
            b = frm.un17.Value
            If Val(b) > 0 Then EFileWriter.WriteLine("<FirstQuarterTaxLiabilityAmt>" & b & "</FirstQuarterTaxLiabilityAmt>")
            b = frm.un18.Value
            If Val(b) > 0 Then EFileWriter.WriteLine("<SecondQuarterTaxLiabilityAmt>" & b & "</SecondQuarterTaxLiabilityAmt>")
            b = frm.un19.Value
            If Val(b) > 0 Then EFileWriter.WriteLine("<ThirdQuarterTaxLiabilityAmt>" & b & "</ThirdQuarterTaxLiabilityAmt>")
            b = frm.un20.Value
            If Val(b) > 0 Then EFileWriter.WriteLine("<FourthQuarterTaxLiabilityAmt>" & b & "</FourthQuarterTaxLiabilityAmt>")
            b = frm.un21.Value
            If Val(b) > 0 Then EFileWriter.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
        End If

        ' The writer is closed before the payment step runs. The closing tags are then added by a
        ' separate append below.
        EFileWriter.WriteLine("</IRS940>")
        EFileWriter.Close()

        If frm.ck11.Checked = True Then
            'incluyo el pago desde aqui
            Create940IRSPayment(frm)
            ' When answer equals 162 after the payment call, the routine returns early. It skips
            ' the closing ReturnData and Return tags and the completion label.
            If answer = 162 Then
                Exit Sub
            End If
        End If

        ' AppendText adds to the end of the file, so these tags follow either the IRS940 document
        ' or the payment output.
        Dim sw As StreamWriter = File.AppendText(FileToSave)
        sw.WriteLine("</ReturnData>")
        sw.WriteLine("</Return>")
        sw.Close()

        ' The completion label is reached only when the closing tags have been written.
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()

    End Sub

End Module
