Imports System.IO
Imports System.Data.OleDb
Imports System.Security
Imports System.Text
Imports System.Xml

Partial Public Module EFile

#Region "941 2026"

    ''' <summary>
    ''' Writes a quarterly Form 941 return as XML to submission.xml in ETransDir, building every
    ''' element by string concatenation through a StreamWriter. Quarter, deposit schedule, signer,
    ''' designee, preparer and refund choices come from the form's radio buttons and check boxes,
    ''' amounts come from its numeric editors, and employer and preparer data come from SysDatos and
    ''' DatosPrep. The writer is closed after the IRS941 element. CreateAnejoBXML2026 and
    ''' CreateIRSPayment2026 are then called in that order, and ReturnData and Return are closed
    ''' only afterwards, so anything those calls add to the file falls inside ReturnData. Setting
    ''' the shared variable answer to 162 ends the build early.
    ''' </summary>
    Public Sub Create941XML2026(frm As Contribuciones941)
        Dim FechaDoc, FechaS As String
        Dim FechaP As String
        Dim SW As StreamWriter
        Dim AtTime As DateTime
        Dim Firmante As String
        Dim Ruta As String
        Dim Remesa As String
        Dim Cta As String

        Firmante = ""
        frm.UseWaitCursor = True

        ' Kill deletes any earlier copy and the empty Catch ignores a missing file; with append
        ' set to False the file is always written fresh.
        XMLFile = "\submission.xml"
        FileToSave = ETransDir & XMLFile
        Try
            Kill(FileToSave)
        Catch ex As Exception
        End Try
        SW = New StreamWriter(FileToSave, False)

        ' The quotes come from Chr(34). StreamWriter's default encoding is UTF-8, which matches
        ' the declared encoding.
        c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        SW.WriteLine(c)

        ' returnVersion follows the checked quarter button. If no quarter is checked, OtraVar
        ' keeps whatever the shared variable held before.
        If frm.rbT1.Checked = True Then OtraVar = "2026Q1v4.0"
        If frm.rbT2.Checked = True Then OtraVar = "2026Q2v4.0"
        If frm.rbT3.Checked = True Then OtraVar = "2026Q3v4.0"
        If frm.rbT4.Checked = True Then OtraVar = "2026Q4v4.0"

        c = "<Return xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " returnVersion=" & Chr(34) & OtraVar & Chr(34) & " xmlns:xsd=" & Chr(34) & "http://www.w3.org/2001/XMLSchema" & Chr(34) & " xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">"
        SW.WriteLine(c)

        c = "<ReturnHeader binaryAttachmentCnt=" & Chr(34) & "0" & Chr(34) & ">"
        SW.WriteLine(c)
        c = "<ReturnTypeCd>941</ReturnTypeCd>"
        SW.WriteLine(c)

        ' ReturnTs is in UTC with a literal Z suffix, in the form yyyy-MM-ddTHH:mm:ssZ.
        AtTime = Date.UtcNow
        FechaS = AtTime.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & FechaS & "</ReturnTs>"
        SW.WriteLine(c)

        c = "<SoftwareId>SOFTWARE_ID</SoftwareId>"
        SW.WriteLine(c)

        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        SW.WriteLine(c)

        c = "<AdditionalFilerInformation>"
        SW.WriteLine(c)
        c = "<AtSubmissionCreationGrp>"
        SW.WriteLine(c)
        FechaP = Date.UtcNow.ToString("yyyy-MM-ddTHH:mm:ssZ")
        ' Unless a refund by direct deposit is chosen (rbA2), the captured bank group is filled
        ' with fixed routing and account values. With rbA2, the trimmed text of the routing and
        ' account boxes is used.
        Ruta = "221571473"
        Cta = "00000000000"
        Remesa = ""
        If frm.rbA2.Checked Then
            Ruta = frm.tbRutaRem.Text.Trim
            Cta = frm.tbCtaRem.Text.Trim
            If frm.rbR01.Checked Then Remesa = 1
            If frm.rbR02.Checked Then Remesa = 2
        End If
        c = "<RoutingTransitNum>" & Ruta & "</RoutingTransitNum>"
        SW.WriteLine(c)
        c = "<DepositorAccountNum>" & Cta & "</DepositorAccountNum>"
        SW.WriteLine(c)
        c = "<BankAccountDataCapturedTs>" & FechaP & "</BankAccountDataCapturedTs>"
        SW.WriteLine(c)
        c = "</AtSubmissionCreationGrp>"
        SW.WriteLine(c)
        c = "<AtSubmissionFilingGrp>"
        SW.WriteLine(c)
        c = "<RefundProductElectionInd>0</RefundProductElectionInd>"
        SW.WriteLine(c)
        c = "<RefundDisbursementGrp>"
        SW.WriteLine(c)
        c = "<RefundDisbursementCd>0</RefundDisbursementCd>"
        SW.WriteLine(c)
        c = "</RefundDisbursementGrp>"
        SW.WriteLine(c)
        c = "</AtSubmissionFilingGrp>"
        SW.WriteLine(c)
        c = "</AdditionalFilerInformation>"
        SW.WriteLine(c)

        SW.WriteLine("<FilingSecurityInformation>")
        SW.WriteLine("<IPAddress>")
        SW.WriteLine("<IPv4AddressTxt>203.0.113.24</IPv4AddressTxt>")
        SW.WriteLine("</IPAddress>")
        ' FechaDoc holds the local date and is reused below for the signature dates and the
        ' original submission date, so every date on the return matches.
        FechaDoc = Date.Now.ToString("yyyy-MM-dd")
        SW.WriteLine("<IPDt>" & FechaDoc & "</IPDt>")
        c = Date.Now.ToString("HH:mm:ss")
        SW.WriteLine("<IPTm>" & c & "</IPTm>")
        SW.WriteLine("<IPTimezoneCd>ES</IPTimezoneCd>")
        SW.WriteLine("<FederalOriginalSubmissionId>" & sbn & "</FederalOriginalSubmissionId>")
        SW.WriteLine("<FederalOriginalSubmissionIdDt>" & FechaDoc & "</FederalOriginalSubmissionIdDt>")
        SW.WriteLine("<FilingLicenseTypeCd>P</FilingLicenseTypeCd>")
        c = "1209"
        SW.WriteLine("<TotalPreparationSubmissionTs>" & c & "</TotalPreparationSubmissionTs>")
        c = "1005"
        SW.WriteLine("<TotActiveTimePrepSubmissionTs>" & c & "</TotActiveTimePrepSubmissionTs>")
        c = "1564656009126566"
        SW.WriteLine("<VendorControlNum>" & c & "</VendorControlNum>")
        ' GetDeviceID receives the vendor control string and its result replaces c. The same
        ' device ID is then written for both the creation and the filing device elements.
        c = GetComputerInfo.GetDeviceID(c)
        SW.WriteLine("<AtSubmissionCreationDeviceId>" & c & "</AtSubmissionCreationDeviceId>")
        SW.WriteLine("<AtSubmissionFilingDeviceId>" & c & "</AtSubmissionFilingDeviceId>")
        SW.WriteLine("</FilingSecurityInformation>")

        ' QuarterEndingDt is the year and month only. AnoInUse followed by "-06" for rbT2 gives a
        ' value of the form YYYY-06.
        If frm.rbT1.Checked = True Then b1 = "-03"
        If frm.rbT2.Checked = True Then b1 = "-06"
        If frm.rbT3.Checked = True Then b1 = "-09"
        If frm.rbT4.Checked = True Then b1 = "-12"

        b1 = AnoInUse & b1
        SW.WriteLine("<QuarterEndingDt>" & b1 & "</QuarterEndingDt>")

        SW.WriteLine("<Filer>")
        ' When FlagM is 1, the first two characters of the EIN are replaced by "00" and only the
        ' seven characters from position 3 are kept, so "123456789" becomes "003456789".
        c = SysDatos.sNumPatSS
        If FlagM = 1 Then
            c = "00" & Mid(c, 3, 7)
        End If
        SW.WriteLine("<EIN>" & c & "</EIN>")
        ' For sTipoEnt 1, the legal name is the owner or representative in tbDuenoRep and
        ' sNombrePat becomes the trade name. EFileCharRelease is called each time c holds a name,
        ' before that name is written.
        If SysDatos.sTipoEnt = 1 Then
            valor1 = ""
            SW.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            EFileCharRelease()
            valor1 = c
            SW.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            SW.WriteLine("</BusinessName>")

            c = SysDatos.sNombrePat
            EFileCharRelease()

            If c <> "" Then
                SW.WriteLine("<TradeName>")
                SW.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                SW.WriteLine("</TradeName>")
            End If
            ' Here the name control comes from ParseNombrePropio2's valor3, with spaces
            ' removed and cut to four characters, whether or not sNombrePat is empty.
            ParseNombrePropio2()
            c = ChangeChar(valor3, " ", "")
            valor = Mid(c, 1, 4)
        Else
            valor1 = ""
            SW.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            If c <> "" Then
                EFileCharRelease()
                valor1 = c
                SW.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                SW.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            SW.WriteLine("</BusinessName>")
            ' Otherwise the name control is the employer name with spaces removed, upper-cased and
            ' cut to four characters, so "Acme Tools" gives "ACME".
            c = ChangeChar(SysDatos.sNombrePat.Trim, " ", "")
            valor = Mid(c.ToUpperInvariant, 1, 4)
        End If
        ' SecurityElement.Escape turns XML special characters into entities, so an ampersand in
        ' the name control is written as &amp;.
        SW.WriteLine("<BusinessNameControlTxt>" & SecurityElement.Escape(valor) & "</BusinessNameControlTxt>")

186:    SW.WriteLine("<USAddress>")
        ' The street line is cut to 35 characters after EFileAddressRelease. The state code is
        ' taken from sPaisP.
        c = Trim(SysDatos.sDir1P)
        EFileAddressRelease()
        If c.Length > 35 Then c = c.Substring(0, 35)
        SW.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        SW.WriteLine("<CityNm>" & SysDatos.sCiudadP & "</CityNm>")
        SW.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        SW.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        SW.WriteLine("</USAddress>")
        SW.WriteLine("</Filer>")
        SW.WriteLine("<OriginatorGrp>")
        SW.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        c = "ERO"
        SW.WriteLine("<OriginatorTypeCd>" & c & "</OriginatorTypeCd>")
        SW.WriteLine("</OriginatorGrp>")

        ' The final PIN always equals the form's mPerPin text. For example, EspReg "12345" with
        ' mPerPin "54321" yields "54321". The same b1 is written as the taxpayer PIN, the
        ' practitioner PIN and the designee PIN.
        b1 = Trim(DatosPrep.EspReg)
        If b1 <> frm.mPerPin.Text Then b1 = Trim(frm.mPerPin.Text)
        SW.WriteLine("<PractitionerPINGrp>")
        SW.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")
        SW.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")
        ' Firmante first holds the signer's name and is then overwritten with the title. rbF1
        ' takes the contact person's fields and rbF2 the owner's. If neither is checked, both
        ' elements are written empty.
        If frm.rbF1.Checked = True Then Firmante = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked = True Then Firmante = Trim(frm.tbDuenoRep.Text)
        SW.WriteLine("<TaxpayerNm>" & SecurityElement.Escape(Firmante) & "</TaxpayerNm>")
        If frm.rbF1.Checked = True Then Firmante = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked = True Then Firmante = Trim(frm.tbDuenoTit.Text)
        SW.WriteLine("<Title>" & SecurityElement.Escape(Firmante) & "</Title>")
        SW.WriteLine("<TaxpayerSignatureDt>" & FechaDoc & "</TaxpayerSignatureDt>")
        SW.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        SW.WriteLine("<PractitionerPIN>" & b1 & "</PractitionerPIN>")
        SW.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        SW.WriteLine("</PractitionerPINGrp>")
        SW.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")

        ' ck3 chooses between the designee group and the bare "no" indicator. rbPd1 or rbPd2 picks
        ' the contact's or the owner's name and phone; if neither is checked, b keeps its previous
        ' value.
        If frm.ck3.Checked = True Then
            SW.WriteLine("<DiscussWithThirdPartyYesGrp>")
            SW.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")
            If frm.rbPd1.Checked = True Then b = Trim(frm.tbPerCont.Text)
            If frm.rbPd2.Checked = True Then b = Trim(frm.tbDuenoRep.Text)
            SW.WriteLine("<ThirdPartyDesigneeNm>" & SecurityElement.Escape(b) & "</ThirdPartyDesigneeNm>")
            If frm.rbPd1.Checked = True Then b = Trim(frm.mTelPCont.Text)
            If frm.rbPd2.Checked = True Then b = Trim(frm.mDuenoTel.Text)
            SW.WriteLine("<ThirdPartyDesigneePhoneNum>" & b & "</ThirdPartyDesigneePhoneNum>")
            SW.WriteLine("<ThirdPartyDesigneePIN>" & b1 & "</ThirdPartyDesigneePIN>")
            SW.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            SW.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        If frm.rbE2.Checked = True Then
            SW.WriteLine("<PaidPreparerInformationGrp>")
            SW.WriteLine("<PreparerPersonNm>" & Trim(DatosPrep.EspNom) & "</PreparerPersonNm>")
            SW.WriteLine("<SignatureDt>" & FechaDoc & "</SignatureDt>")
            If DatosPrep.EspCProp = True Then SW.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            If Trim(frm.tbNumPtin.Text) <> "" Then
                SW.WriteLine("<PTIN>" & "P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Else
                SW.WriteLine("<PreparerSSN>" & Trim(DatosPrep.EspSSPatr) & "</PreparerSSN>")
            End If
            SW.WriteLine("<PreparerFirmName>")
            SW.WriteLine("<BusinessNameLine1Txt>" & SecurityElement.Escape(Trim(DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            SW.WriteLine("</PreparerFirmName>")

            SW.WriteLine("<PreparerUSAddress>")
            SW.WriteLine("<AddressLine1Txt>" & Trim(DatosPrep.EspDir1) & "</AddressLine1Txt>")
            If Trim(DatosPrep.EspDir2) <> "" Then SW.WriteLine("<AddressLine2Txt>" & Trim(DatosPrep.EspDir2) & "</AddressLine2Txt>")
            SW.WriteLine("<CityNm>" & Trim(DatosPrep.EspMun) & "</CityNm>")
            SW.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            SW.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            SW.WriteLine("</PreparerUSAddress>")
            ' b1 can be reused for the phone number here because every PIN element has already
            ' been written above.
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            SW.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")
            If Trim(DatosPrep.EspEmail) <> "" Then SW.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            SW.WriteLine("</PaidPreparerInformationGrp>")
        End If

        SW.WriteLine("</ReturnHeader>")


        ' documentCnt counts IRS941, plus one for the semiweekly schedule (rbD2) and one for the
        ' payment (ck7). b is a String, and VB's conversions make "1" + 1 equal "2", so both
        ' options give "3".
        b = "1"
        If frm.rbD2.Checked = True Then
            b = b + 1
        End If
        If frm.ck7.Checked = True Then
            b = b + 1
        End If
        c = "documentCnt=" & Chr(34) & b & Chr(34)
        SW.WriteLine("<ReturnData " & c & ">")


        ' EmployeeCnt comes from the shared DTemp. Each amount below is read from an editor's
        ' Value and passed through NumberAddLastZero before it is written.
        SW.WriteLine("<IRS941 documentId=" & Chr(34) & "A" & Chr(34) & ">")
        SW.WriteLine("<EmployeeCnt>" & DTemp & "</EmployeeCnt>")
        c = frm.un77.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<WagesAmt>" & b & "</WagesAmt>")
        c = frm.un78.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<FederalIncomeTaxWithheldAmt>" & b & "</FederalIncomeTaxWithheldAmt>")
        SW.WriteLine("<SocialSecurityWageAndTaxGrp>")
        c = frm.un18.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<SocialSecurityTaxCashWagesAmt>" & b & "</SocialSecurityTaxCashWagesAmt>")
        c = frm.un24.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<SocialSecurityTaxAmt>" & b & "</SocialSecurityTaxAmt>")
        SW.WriteLine("</SocialSecurityWageAndTaxGrp>")
        SW.WriteLine("<SocialSecurityTipsAndTaxGrp>")
        c = frm.un19.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TaxableSocSecTipsAmt>" & b & "</TaxableSocSecTipsAmt>")
        c = frm.un25.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TaxOnSocialSecurityTipsAmt>" & b & "</TaxOnSocialSecurityTipsAmt>")
        SW.WriteLine("</SocialSecurityTipsAndTaxGrp>")
        SW.WriteLine("<MedicareWageTipsAndTaxGrp>")
        c = frm.un20.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TaxableMedicareWagesTipsAmt>" & b & "</TaxableMedicareWagesTipsAmt>")
        c = frm.un26.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TaxOnMedicareWagesTipsAmt>" & b & "</TaxOnMedicareWagesTipsAmt>")
        SW.WriteLine("</MedicareWageTipsAndTaxGrp>")
        SW.WriteLine("<AddnlMedicareWageTipsAndTaxGrp>")
        c = frm.un37.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TxblWageTipsSubjAddnlMedcrAmt>" & b & "</TxblWageTipsSubjAddnlMedcrAmt>")
        c = frm.un39.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TaxOnWageTipsSubjAddnlMedcrAmt>" & b & "</TaxOnWageTipsSubjAddnlMedcrAmt>")
        SW.WriteLine("</AddnlMedicareWageTipsAndTaxGrp>")
        c = frm.un73.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TotalSSMdcrTaxAmt>" & b & "</TotalSSMdcrTaxAmt>")
        c = frm.un74.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TaxOnUnreportedTips3121qAmt>" & b & "</TaxOnUnreportedTips3121qAmt>")
        c = frm.un27.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & b & "</TotalTaxBeforeAdjustmentAmt>")
        c = frm.un28.Value
        b = NumberAddLastZero(c)
        ' The three adjustment amounts are written only when nonzero. Val parses the formatted
        ' text, so a value such as "0.00" leaves the element out.
        If Val(b) <> 0 Then SW.WriteLine("<CurrentQtrFractionsCentsAmt>" & b & "</CurrentQtrFractionsCentsAmt>")
        c = frm.un29.Value
        b = NumberAddLastZero(c)
        If Val(b) <> 0 Then SW.WriteLine("<CurrentQuarterSickPaymentAmt>" & b & "</CurrentQuarterSickPaymentAmt>")
        c = frm.un30.Value
        b = NumberAddLastZero(c)
        If Val(b) <> 0 Then SW.WriteLine("<CurrQtrTipGrpTermLifeInsAdjAmt>" & b & "</CurrQtrTipGrpTermLifeInsAdjAmt>")
        c = frm.un31.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TotalTaxAfterAdjustmentAmt>" & b & "</TotalTaxAfterAdjustmentAmt>")
        c = frm.un79.Value
        b = NumberAddLastZero(c)
        SW.WriteLine("<TotalTaxAmt>" & b & "</TotalTaxAmt>")
        c = frm.un72.Value
        b = NumberAddLastZero(c)
        ' The deposit total is written only when it is positive.
        If Val(b) > 0 Then SW.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")

        ' The overpayment is rounded to two decimals before the test. If it is positive,
        ' OverpaymentGrp is written with either the apply-to-next-return or the refund indicator.
        ' Otherwise the rounded balance due is always written, even when it is zero; for example,
        ' un35 = 125.456 gives 125.46.
        b = Math.Round(frm.un36.Value, 2)
        c = b
        b = NumberAddLastZero(c)
        If Val(b) > 0 Then
            SW.WriteLine("<OverpaymentGrp>")
            SW.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            If frm.rbA1.Checked Then
                SW.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
            Else
                If frm.rbA2.Checked Then
                    SW.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
                End If
            End If
102:        SW.WriteLine("</OverpaymentGrp>")
        Else
            b = Math.Round(frm.un35.Value, 2)
            c = b
            b = NumberAddLastZero(c)
            SW.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        End If
        ' The direct deposit group depends only on rbA2, not on whether an overpayment was
        ' written. rbR01 marks checking and rbR02 marks savings.
        If frm.rbA2.Checked Then
            SW.WriteLine("<DirectDepositGrp>")
            SW.WriteLine("<RoutingTransitNum>" & Trim(frm.tbRutaRem.Text) & "</RoutingTransitNum>")
            If frm.rbR01.Checked Then SW.WriteLine("<CheckingAccountInd>X</CheckingAccountInd>")
            If frm.rbR02.Checked Then SW.WriteLine("<SavingsAccountInd>X</SavingsAccountInd>")
            SW.WriteLine("<DepositorAccountNum>" & Trim(frm.tbCtaRem.Text) & "</DepositorAccountNum>")
            SW.WriteLine("</DirectDepositGrp>")
        End If

108:    If frm.rbD3.Checked Then
            SW.WriteLine("<TotalTaxLessThanLimitAmtInd>X</TotalTaxLessThanLimitAmtInd>")
        End If

        ' A monthly depositor must pass CuadrarMensualConLinea12. If it fails, the writer is
        ' closed, answer becomes 162 and the sub returns, leaving only what has been written so
        ' far in submission.xml.
        If frm.rbD1.Checked = True Then
            If frm.CuadrarMensualConLinea12 = False Then
                SW.Close()
                answer = 162
                Exit Sub
            End If
            SW.WriteLine("<MonthlyScheduleDepositorGrp>")
            SW.WriteLine("<MonthlyScheduleDepositorInd>X</MonthlyScheduleDepositorInd>")
            c = frm.un32.Value
            b = NumberAddLastZero(c)
            SW.WriteLine("<TaxLiabilityMonth1Amt>" & b & "</TaxLiabilityMonth1Amt>")
            c = frm.un33.Value
            b = NumberAddLastZero(c)
            SW.WriteLine("<TaxLiabilityMonth2Amt>" & b & "</TaxLiabilityMonth2Amt>")
            c = frm.un34.Value
            b = NumberAddLastZero(c)
            SW.WriteLine("<TaxLiabilityMonth3Amt>" & b & "</TaxLiabilityMonth3Amt>")
            ' The quarter total is recomputed in Decimal from the three monthly editors, not read
            ' from a field. For example, 100.10 + 200.20 + 300.30 gives 600.60.
            c = (CDec(frm.un32.Value) + CDec(frm.un33.Value) + CDec(frm.un34.Value))
            b = NumberAddLastZero(c)
            SW.WriteLine("<TotalQuarterTaxLiabilityAmt>" & b & "</TotalQuarterTaxLiabilityAmt>")
            SW.WriteLine("</MonthlyScheduleDepositorGrp>")
        End If
        ' For semiweekly depositors only the indicator goes here; the schedule itself is left to
        ' CreateAnejoBXML2026, after IRS941 is closed.
        If frm.rbD2.Checked = True Then
            SW.WriteLine("<SemiweeklyScheduleDepositorInd>X</SemiweeklyScheduleDepositorInd>")
        End If

        If frm.ck0.Checked Then
            SW.WriteLine("<BusinessClosedGrp>")
            SW.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")
            ' mFecImp is read as eight characters in month-day-year order, without separators.
            ' Characters 5–8, 1–2 and 3–4 are rearranged into a year-month-day date.
            c = Mid(frm.mFecImp.Text, 5, 4) & "-" & Mid(frm.mFecImp.Text, 1, 2) & "-" & Mid(frm.mFecImp.Text, 3, 2)
            SW.WriteLine("<FinalWagesPaidDt>" & c & "</FinalWagesPaidDt>")
            SW.WriteLine("</BusinessClosedGrp>")
        End If

        SW.WriteLine("</IRS941>")
        ' The writer is closed before the helper calls. If CreateAnejoBXML2026 sets answer to 162,
        ' the sub returns before the closing tags are appended.
        SW.Close()

        If frm.rbD2.Checked Then
            CreateAnejoBXML2026(frm)
            If answer = 162 Then
                Exit Sub
            End If
        End If

        If frm.ck7.Checked Then
            CreateIRSPayment2026(frm)
        End If

        ' File.AppendText reopens the file at its end so that ReturnData and Return are closed
        ' after anything the helpers have added.
        SW = File.AppendText(FileToSave)
        SW.WriteLine("</ReturnData>")
        SW.WriteLine("</Return>")
        SW.Close()

        ' The red "Completado" label is reached only when neither early return was taken.
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"

        frm.Refresh()

    End Sub

#End Region


End Module
