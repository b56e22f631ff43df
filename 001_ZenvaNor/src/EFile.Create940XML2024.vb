Imports System.IO

Partial Public Module EFile
    ''' <summary>
    ''' Writes the return in two passes: this writer emits the header and the IRS940 document, then
    ''' closes the file; Create940IRSPayment runs when ck11 is checked; then the file is reopened in
    ''' append mode to close ReturnData and Return. The wait cursor is turned on here and is not
    ''' turned off again in this method.
    ''' </summary>
    Sub Create940XML2024(frm As Contribuciones940)
        Dim fecha As String
        Dim email As String = ""
        frm.UseWaitCursor = True
        XMLFile = "\submission.xml"
        FileToSave = ETransDir & XMLFile
        ' Kill removes the previous submission file, and the empty Catch lets the first run go on
        ' when no file exists yet.
        Try
            Kill(FileToSave)
        Catch
        End Try
        ' With append set to False the writer truncates any existing file, and it encodes in
        ' UTF-8, which matches the declaration written next.
        Dim Document As New StreamWriter(FileToSave, False)
        c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        Document.WriteLine(c)
        ib = "2024v4.0"
        c = "<Return xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " returnVersion=" & Chr(34) & ib & Chr(34) & " xmlns:xsd=" & Chr(34) & "http://www.w3.org/2001/XMLSchema" & Chr(34) & " xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">"
        Document.WriteLine(c)
        c = "<ReturnHeader binaryAttachmentCnt=" & Chr(34) & "0" & Chr(34) & ">"
        Document.WriteLine(c)
        c = "<ReturnTypeCd>940</ReturnTypeCd>"
        Document.WriteLine(c)
        ' ReturnTs uses the UTC clock; in the format string, T and Z are not format specifiers, so
        ' they are copied as literal characters.
        Dim utcNow As DateTime = DateTime.UtcNow
        Dim isoFormatted As String = utcNow.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & isoFormatted & "</ReturnTs>"
        Document.WriteLine(c)
        c = "<SoftwareId>24880870</SoftwareId>"
        Document.WriteLine(c)
        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        Document.WriteLine(c)
        Document.WriteLine("<FilingSecurityInformation>")
        c = GetIPv4Address()
        Document.WriteLine("<IPAddress>")
        Document.WriteLine("<IPv4AddressTxt>" & c & "</IPv4AddressTxt>")
        Document.WriteLine("</IPAddress>")
        ' This local date is reused for IPDt, FederalOriginalSubmissionIdDt, TaxpayerSignatureDt
        ' and the preparer SignatureDt. Near midnight it can differ from the UTC date in ReturnTs.
        fecha = Format(Date.Now, "yyyy-MM-dd")
        Document.WriteLine("<IPDt>" & fecha & "</IPDt>")
        c = Format(Date.Now, "HH:mm:ss")
        Document.WriteLine("<IPTm>" & c & "</IPTm>")
        Document.WriteLine("<IPTimezoneCd>ES</IPTimezoneCd>")
        Document.WriteLine("<FederalOriginalSubmissionId>" & sbn & "</FederalOriginalSubmissionId>")
        Document.WriteLine("<FederalOriginalSubmissionIdDt>" & fecha & "</FederalOriginalSubmissionIdDt>")
        Document.WriteLine("<FilingLicenseTypeCd>P</FilingLicenseTypeCd>")
        Document.WriteLine("</FilingSecurityInformation>")
        Document.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")
        Document.WriteLine("<Filer>")
        c = SysDatos.sNumPatSS
        ' When FlagM is 1, the first two characters are replaced with "00" and the next seven are
        ' kept. For example, "123456789" becomes "00" & "3456789", which is "003456789". The
        ' manifest applies the same rule, so TIN matches EIN.
        If FlagM = 1 Then c = "00" & Mid(c, 3, 7)
        Document.WriteLine("<EIN>" & c & "</EIN>")
        valor1 = ""
        Document.WriteLine("<BusinessName>")
        c = SysDatos.sNombrePat
        ' valor1 keeps the business name only when one exists, taken after EFileCharRelease runs.
        ' Otherwise it stays empty.
        If c <> "" Then
            EFileCharRelease()
            valor1 = c
        End If
        Document.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
        Document.WriteLine("</BusinessName>")
        ' The name control is the business name with its spaces removed, cut to four characters.
        ' For example, "LA ISLA CORP" becomes "LAISLACORP" and then "LAIS". A shorter name gives
        ' fewer characters, and an empty name gives an empty element.
        c = ChangeChar(c, " ", "")
        valor = Mid(c, 1, 4)
        Document.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")
        Document.WriteLine("<USAddress>")
        c = Trim(SysDatos.sDir1P)
        If Trim(SysDatos.sDir2P) <> "" Then c = c & " " & Trim(SysDatos.sDir2P)
        EFileCharRelease()
        If c.length > 35 Then c = c.Substring(0, 35)
        Document.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        Document.WriteLine("<CityNm>" & Trim(SysDatos.sCiudadP) & "</CityNm>")
        Document.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        Document.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        Document.WriteLine("</USAddress>")
        Document.WriteLine("</Filer>")
        Document.WriteLine("<OriginatorGrp>")
        Document.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        Document.WriteLine("<OriginatorTypeCd>ERO</OriginatorTypeCd>")
        Document.WriteLine("</OriginatorGrp>")
        'Practicioner and ERO PIN*************
        Document.WriteLine("<PractitionerPINGrp>")
        Document.WriteLine("<PINEnteredByCd>ERO</PINEnteredByCd>")
        ' The same PIN text is written as both TaxpayerPIN and PractitionerPIN.
        Dim perPin As String = frm.tbNumPPin.Text
        Document.WriteLine("<TaxpayerPIN>" & perPin & "</TaxpayerPIN>")
        ' The local variable email carries the signer's name here and the title below. rbF1 takes
        ' the contact-person fields and rbF2 takes the owner fields. If neither is checked, both
        ' elements are written empty.
        If frm.rbF1.Checked Then email = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked Then email = Trim(frm.tbDuenoRep.Text)
        Document.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(email) & "</TaxpayerNm>")
        If frm.rbF1.Checked Then email = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked Then email = Trim(frm.tbDuenoTit.Text)
        Document.WriteLine("<Title>" & System.Security.SecurityElement.Escape(email) & "</Title>")
        Document.WriteLine("<TaxpayerSignatureDt>" & fecha & "</TaxpayerSignatureDt>")
        ' This repeats the EFIN from OriginatorGrp, so both elements always carry the same
        ' appSysOrg value.
        Document.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        Document.WriteLine("<PractitionerPIN>" & perPin & "</PractitionerPIN>")
        Document.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        Document.WriteLine("</PractitionerPINGrp>")
        Document.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")
        'Discussion with third party*************
        If frm.ck8.Checked And frm.tbPerCont.Text <> "" Then
            Document.WriteLine("<DiscussWithThirdPartyYesGrp>")
            Document.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")
            Document.WriteLine("<ThirdPartyDesigneeNm>" & System.Security.SecurityElement.Escape(Trim(frm.tbPerCont.Text)) & "</ThirdPartyDesigneeNm>")
            Document.WriteLine("<ThirdPartyDesigneePhoneNum>" & Trim(frm.mTelPCont.Text) & "</ThirdPartyDesigneePhoneNum>")
            Document.WriteLine("<ThirdPartyDesigneePIN>" & Trim(frm.mPerPin.Text) & "</ThirdPartyDesigneePIN>")
            Document.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            Document.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If
        'Preparer Information*************
        If frm.rbE2.Checked Then
            Document.WriteLine("<PaidPreparerInformationGrp>")
            Document.WriteLine("<PreparerPersonNm>" & Trim(DatosPrep.EspNom) & "</PreparerPersonNm>")
            Document.WriteLine("<SignatureDt>" & fecha & "</SignatureDt>")
            If DatosPrep.EspCProp = True Then Document.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            ' The letter P is prefixed here, so the textbox holds the digits only; for example,
            ' "01234567" is written as "P01234567".
            Document.WriteLine("<PTIN>P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Document.WriteLine("<PreparerFirmEIN>" & DatosPrep.EspSSPatr & "</PreparerFirmEIN>")
            Document.WriteLine("<PreparerFirmName>")
            Document.WriteLine("<BusinessNameLine1Txt>" & System.Security.SecurityElement.Escape(DatosPrep.EspNomPatr) & "</BusinessNameLine1Txt>")
            Document.WriteLine("</PreparerFirmName>")
            Document.WriteLine("<PreparerUSAddress>")
            Document.WriteLine("<AddressLine1Txt>" & Trim(DatosPrep.EspDir1) & "</AddressLine1Txt>")
            ' The optional second address line and the email element are left out entirely when
            ' blank, rather than written empty.
            If Trim(DatosPrep.EspDir2) <> "" Then Document.WriteLine("<AddressLine2Txt>" & Trim(DatosPrep.EspDir2) & "</AddressLine2Txt>")
            Document.WriteLine("<CityNm>" & Trim(DatosPrep.EspMun) & "</CityNm>")
            Document.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            Document.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            Document.WriteLine("</PreparerUSAddress>")
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            Document.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")
            If Trim(DatosPrep.EspEmail) <> "" Then Document.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            Document.WriteLine("</PaidPreparerInformationGrp>")
        End If
        Document.WriteLine("</ReturnHeader>")
        ' ReturnData *******************
        b = 1
        ' documentCnt counts the IRS940 document plus one more when ck11 is checked, for the part
        ' Create940IRSPayment adds. With ck11 checked, the attribute reads documentCnt="2".
        If frm.ck11.Checked Then b = b + 1
        c = "documentCnt=" & Chr(34) & b & Chr(34)
        Document.WriteLine("<ReturnData " & c & ">")
        Document.WriteLine("<IRS940 documentName=" & Chr(34) & "IRS940" & Chr(34) & " documentId=" & Chr(34) & "A" & Chr(34) & ">")
        If frm.ck5.Checked Then Document.WriteLine("<AmendedReturnInd>X</AmendedReturnInd>")
        If frm.ck2.Checked Then Document.WriteLine("<SuccessorEmployerInd>X</SuccessorEmployerInd>")
        If frm.ck3.Checked Then Document.WriteLine("<NoPaymentsToEmployeesInd>X</NoPaymentsToEmployeesInd>")
        If frm.ck4.Checked Then Document.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")
        Document.WriteLine("<FUTAStateCd>PR</FUTAStateCd>")
        ' Each amount element is written only when Val of the form value is above zero. Zero or
        ' negative amounts leave the element out.
        b = frm.un12.Value
        If Val(b) > 0 Then Document.WriteLine("<WagesAmt>" & b & "</WagesAmt>")
        b = frm.un13.Value
        If Val(b) > 0 Then Document.WriteLine("<WagesOverLimitAmt>" & b & "</WagesOverLimitAmt>")
        b = frm.un13.Value
        If Val(b) > 0 Then Document.WriteLine("<TotalExemptWagesAmt>" & b & "</TotalExemptWagesAmt>")
        b = frm.un14.Value
        If Val(b) > 0 Then Document.WriteLine("<TotalTaxableWagesAmt>" & b & "</TotalTaxableWagesAmt>")
        b = frm.un15.Value
        If Val(b) > 0 Then Document.WriteLine("<FUTATaxBeforeAdjustmentAmt>" & b & "</FUTATaxBeforeAdjustmentAmt>")
        b = frm.un15.Value
        If Val(b) > 0 Then Document.WriteLine("<FUTATaxAfterAdjustmentAmt>" & b & "</FUTATaxAfterAdjustmentAmt>")
        b = frm.un09.Value
        If Val(b) > 0 Then Document.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")
        b = frm.un10.Value
        If Val(b) > 0 Then Document.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        b = frm.un11.Value
        ' The overpayment group is written only for a positive amount. ck6 adds the
        ' apply-to-next-return indicator and ck7 adds the refund indicator.
        If Val(b) > 0 Then
            Document.WriteLine("<OverpaymentGrp>")
            Document.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            If frm.ck6.Checked Then Document.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
            If frm.ck7.Checked Then Document.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
            Document.WriteLine("</OverpaymentGrp>")
        End If
        ' The quarterly liability lines appear only when the un15 value is strictly greater than
        ' 500. A value of exactly 500 omits them, while 500.01 includes them.
        If frm.un15.Value > 500 Then
            b = frm.un17.Value
            If Val(b) > 0 Then Document.WriteLine("<FirstQuarterTaxLiabilityAmt>" & b & "</FirstQuarterTaxLiabilityAmt>")
            b = frm.un18.Value
            If Val(b) > 0 Then Document.WriteLine("<SecondQuarterTaxLiabilityAmt>" & b & "</SecondQuarterTaxLiabilityAmt>")
            b = frm.un19.Value
            If Val(b) > 0 Then Document.WriteLine("<ThirdQuarterTaxLiabilityAmt>" & b & "</ThirdQuarterTaxLiabilityAmt>")
            b = frm.un20.Value
            If Val(b) > 0 Then Document.WriteLine("<FourthQuarterTaxLiabilityAmt>" & b & "</FourthQuarterTaxLiabilityAmt>")
            b = frm.un21.Value
            If Val(b) > 0 Then Document.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
        End If
        Document.WriteLine("</IRS940>")
        ' The writer is closed before Create940IRSPayment runs and before the file is reopened.
        ' Because the closing ReturnData and Return tags are appended only afterwards, anything
        ' written to the file in between ends up inside ReturnData.
        Document.Close()
        If frm.ck11.Checked Then Create940IRSPayment(frm)
        ' File.AppendText adds to the end of the existing file in UTF-8, so the closing tags
        ' follow whatever the earlier steps wrote.
        Dim ETFile As StreamWriter = File.AppendText(FileToSave)
        ETFile.WriteLine("</ReturnData>")
        ETFile.WriteLine("</Return>")
        ETFile.Close()
        ' The red "Completado" label is the only signal to the user that the file was finished.
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()
    End Sub
    ''' <summary>
    ''' Writes the submission manifest for the 944 return in one pass. It shares sbn, appSysOrg,
    ''' AnoInUse and the FlagM EIN rule with the 940 writer, and it always declares the full
    ''' calendar year as the tax period.
    ''' </summary>
    Sub Create944Manifest(frm As Contribuciones944)
        frm.UseWaitCursor = True
        XMLFile = "\manifest.xml"
        FileToSave = ETransDir & XMLFile
        ' As in the 940 writer, any old manifest is deleted first, and a missing file is ignored.
        Try
            Kill(FileToSave)
        Catch
        End Try
        Dim Document As New StreamWriter(FileToSave, False)
        Document.WriteLine("<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>")
        Document.WriteLine("<IRSSubmissionManifest xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">")
        Document.WriteLine("<SubmissionId>" & sbn & "</SubmissionId>")
        Document.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        Document.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")
        Document.WriteLine("<GovernmentCd>IRS</GovernmentCd>")
        Document.WriteLine("<FederalSubmissionTypeCd>944</FederalSubmissionTypeCd>")
        ' The tax period is always January 1 through December 31 of AnoInUse. It is stored in the
        ' module fields, so the values remain available after this method returns.
        taxPeriodBeg = AnoInUse & "-01-01"
        taxPeriodEnd = AnoInUse & "-12-31"
        Document.WriteLine("<TaxPeriodBeginDt>" & taxPeriodBeg & "</TaxPeriodBeginDt>")
        Document.WriteLine("<TaxPeriodEndDt>" & taxPeriodEnd & "</TaxPeriodEndDt>")
        c = SysDatos.sNumPatSS
        If FlagM = 1 Then c = "00" & Mid(c, 3, 7)
        Document.WriteLine("<TIN>" & c & "</TIN>")
        Document.WriteLine("</IRSSubmissionManifest>")
        Document.Close()
        frm.Refresh()
    End Sub

End Module
