Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.Text.Encoding
Imports System.Management


Partial Public Module EFile

    ''' <summary>
    ''' Writes the 941 return to ETransDir\submission.xml in one pass, then lets the semiweekly
    ''' schedule and payment routines run before it appends the closing ReturnData and Return tags.
    ''' It relies on shared module state (c, b, b1, valor, answer, sysDatos, DatosPrep) rather than
    ''' locals, and signals a failed check by setting answer to 162.
    ''' </summary>
    Public Sub Create941XML2025(ByVal frm As Contribuciones941)
        Dim s As String
        Dim fecha As String
        Dim sw As StreamWriter
        Dim dt As DateTime
        Dim formattedDate As String

        ' s starts empty so the taxpayer name and title come out empty when neither signer option
        ' is checked.
        s = ""
        frm.UseWaitCursor = True

        XMLFile = "\submission.xml"
        FileToSave = ETransDir & XMLFile
        Try
            ' Errors are swallowed, so a missing file (the first run) does not stop the export.
            Kill(FileToSave)
        Catch
        End Try

        ' StreamWriter's default encoding is UTF-8 without a byte order mark, which agrees with
        ' the declaration written next.
        sw = New StreamWriter(FileToSave, False) 'overwrites if exists

        '**************************************************
        c = "<?xml version=""1.0"" encoding=""UTF-8""?>"
        sw.WriteLine(c)
        '*******************************************
        ' Data Header
        '*******************************************
        If frm.rbT1.Checked = True Then OtraVar = "2025Q1v3.2"
        ' Only one quarter button is expected; if none is checked, OtraVar keeps whatever value it
        ' held before.
        If frm.rbT2.Checked = True Then OtraVar = "2025Q2v3.2"
        If frm.rbT3.Checked = True Then OtraVar = "2025Q3v3.2"
        If frm.rbT4.Checked = True Then OtraVar = "2025Q4v3.2"
        c = "<Return xmlns=""http://www.irs.gov/efile"" returnVersion=""" & OtraVar + """ xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:efile=""http://www.irs.gov/efile"">"
        sw.WriteLine(c)
        '
        c = "<ReturnHeader binaryAttachmentCnt=""0"">"
        sw.WriteLine(c)
        '*******************************************
        c = "<ReturnTypeCd>941</ReturnTypeCd>"
        sw.WriteLine(c)

        ' The timestamp is taken in UTC, and T and Z are not custom format specifiers, so they
        ' appear literally and give the shape yyyy-MM-ddTHH:mm:ssZ.
        dt = System.DateTime.UtcNow
        formattedDate = dt.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & formattedDate & "</ReturnTs>"
        sw.WriteLine(c)

        c = "<SoftwareId>00000000</SoftwareId>" '************************************************
        sw.WriteLine(c)

        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>" '****************
        sw.WriteLine(c)

        '**************************************************************************************************
156:    sw.WriteLine("<FilingSecurityInformation>")

        ' c is reused for the IP address, then the local time, then the device id; each value is
        ' written before c is overwritten.
        c = AimFunctions.GetIPv4Address

        sw.WriteLine("<IPAddress>")
        sw.WriteLine("<IPv4AddressTxt>" & c & "</IPv4AddressTxt>")
        sw.WriteLine("</IPAddress>")

        ' fecha is the local date and is reused for the IP date, the submission id date and every
        ' signature date, so all of them match.
        fecha = System.DateTime.Now.ToString("yyyy-MM-dd")

        sw.WriteLine("<IPDt>" & fecha & "</IPDt>")

        c = System.DateTime.Now.ToString("HH:mm:ss")
        sw.WriteLine("<IPTm>" & c & "</IPTm>")
        sw.WriteLine("<IPTimezoneCd>ES</IPTimezoneCd>")


        sw.WriteLine("<FederalOriginalSubmissionId>" & sbn & "</FederalOriginalSubmissionId>")

        sw.WriteLine("<FederalOriginalSubmissionIdDt>" & fecha & "</FederalOriginalSubmissionIdDt>")
        sw.WriteLine("<FilingLicenseTypeCd>P</FilingLicenseTypeCd>")
        ' The returned device id is written to both the creation and the filing device elements.
        c = GetComputerInfo.GetDeviceID(c)

        sw.WriteLine("<AtSubmissionCreationDeviceId>" & c & "</AtSubmissionCreationDeviceId>")

        sw.WriteLine("<AtSubmissionFilingDeviceId>" & c & "</AtSubmissionFilingDeviceId>")

        sw.WriteLine("</FilingSecurityInformation>")
        '**************************************************************************************************

        If frm.rbT1.Checked = True Then b1 = "-03"
        If frm.rbT2.Checked = True Then b1 = "-06"
        If frm.rbT3.Checked = True Then b1 = "-09"
        If frm.rbT4.Checked = True Then b1 = "-12"

        ' Combines the working year with the quarter's closing month, giving only year and month
        ' for QuarterEndingDt.
        b1 = AnoInUse + b1
        '******************************************************
        sw.WriteLine("<QuarterEndingDt>" & b1 & "</QuarterEndingDt>")

        sw.WriteLine("<Filer>")
        c = sysDatos.sNumPatSS
        ' With FlagM = 1 the id keeps the seven characters starting at position 3, behind two
        ' zeros, e.g. "123456789" becomes "00" & "3456789" = "003456789".
        If FlagM = 1 Then
            c = "00" & Mid$(c, 3, 7)
        End If

        sw.WriteLine("<EIN>" & c & "</EIN>")

        ' When sTipoEnt = 1, the business name comes from the owner/representative box and the
        ' stored employer name becomes the trade name; otherwise the stored name is the business
        ' name.
        If sysDatos.sTipoEnt = 1 Then
            valor1 = ""
            sw.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            ' EFileCharRelease takes no argument and is called right after c is set; the value
            ' that is written is whatever c holds after the call.
            EFileCharRelease()
            valor1 = c
            sw.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            sw.WriteLine("</BusinessName>")

            c = sysDatos.sNombrePat
            EFileCharRelease()
            ' With no trade name, valor is set empty, so no earlier name control is written.
            If c <> "" Then
                sw.WriteLine("<TradeName>")
                sw.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                sw.WriteLine("</TradeName>")

                ' ParseNombrePropio2 fills valor3, which is then used for the name control instead
                ' of the trade name itself.
                ParseNombrePropio2()
                c = ChangeChar(valor3, " ", "")
                ' The name control is the first four characters once spaces are removed, e.g.
                ' "BLUE RIVER" becomes "BLUERIVER" and then "BLUE".
                valor = Mid$(c, 1, 4)

            Else
                valor = ""
            End If
        Else
            valor1 = ""
            sw.WriteLine("<BusinessName>")
            c = sysDatos.sNombrePat
            If c <> "" Then
                EFileCharRelease()
                valor1 = c
                sw.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                ' An empty business name still writes the element, so BusinessName always has a
                ' line.
                sw.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            sw.WriteLine("</BusinessName>")

            c = sysDatos.sNombrePat
            EFileCharRelease()
            c = ChangeChar(c, " ", "")
            ' Mid$ returns fewer than four characters when the name is short, so the control text
            ' can be shorter than four.
            valor = Mid$(c, 1, 4)

        End If
        sw.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")

186:    sw.WriteLine("<USAddress>")
        c = Trim(sysDatos.sDir1P + " " + Trim(sysDatos.sDir2P))
        EFileCharRelease()
        ' Street lines one and two are joined and cut to 35 characters before being written.
        If c.Length > 35 Then
            c = c.Substring(0, 35)
        End If
        sw.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        sw.WriteLine("<CityNm>" & sysDatos.sCiudadP & "</CityNm>")
        sw.WriteLine("<StateAbbreviationCd>" & sysDatos.sPaisP & "</StateAbbreviationCd>")
        sw.WriteLine("<ZIPCd>" & sysDatos.sZipP & "</ZIPCd>")
        sw.WriteLine("</USAddress>")
        sw.WriteLine("</Filer>")
        sw.WriteLine("<OriginatorGrp>")
        sw.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        c = "ERO"
        sw.WriteLine("<OriginatorTypeCd>" & c & "</OriginatorTypeCd>")
        sw.WriteLine("</OriginatorGrp>")

        b1 = Trim(DatosPrep.EspReg)
        ' Both branches end with b1 equal to the trimmed form PIN, which is written as the
        ' taxpayer, practitioner and designee PIN.
        If b1 <> frm.mPerPin.Text Then b1 = Trim(frm.mPerPin.Text)
        sw.WriteLine("<PractitionerPINGrp>")
        sw.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")
        sw.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")
        ' rbF1 signs with the contact person's name and position; rbF2 uses the owner's name and
        ' title.
        If frm.rbF1.Checked = True Then s = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked = True Then s = Trim(frm.tbDuenoRep.Text)
        sw.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(s) & "</TaxpayerNm>")
        If frm.rbF1.Checked = True Then s = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked = True Then s = Trim(frm.tbDuenoTit.Text)
        sw.WriteLine("<Title>" & System.Security.SecurityElement.Escape(s) & "</Title>")
        sw.WriteLine("<TaxpayerSignatureDt>" & fecha & "</TaxpayerSignatureDt>")
        sw.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        sw.WriteLine("<PractitionerPIN>" & b1 & "</PractitionerPIN>")
        sw.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        sw.WriteLine("</PractitionerPINGrp>")

        sw.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")

        ' The designee group reuses the signer PIN; with neither rbPd option checked, b keeps its
        ' previous value for name and phone.
        If frm.ck3.Checked = True Then
            sw.WriteLine("<DiscussWithThirdPartyYesGrp>")
            sw.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")

            If frm.rbPd1.Checked = True Then b = Trim(frm.tbPerCont.Text)
            If frm.rbPd2.Checked = True Then b = Trim(frm.tbDuenoRep.Text)
            sw.WriteLine("<ThirdPartyDesigneeNm>" & System.Security.SecurityElement.Escape(CStr(b)) & "</ThirdPartyDesigneeNm>")
            If frm.rbPd1.Checked = True Then b = Trim(frm.mTelPCont.Text)
            If frm.rbPd2.Checked = True Then b = Trim(frm.mDuenoTel.Text)
            sw.WriteLine("<ThirdPartyDesigneePhoneNum>" & b & "</ThirdPartyDesigneePhoneNum>")
            sw.WriteLine("<ThirdPartyDesigneePIN>" & b1 & "</ThirdPartyDesigneePIN>")
            sw.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            sw.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        ' The paid preparer block is written only when rbE2 is checked, and it takes all of its
        ' data from DatosPrep except the PTIN.
        If frm.rbE2.Checked = True Then
            sw.WriteLine("<PaidPreparerInformationGrp>")

            sw.WriteLine("<PreparerPersonNm>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspNom)) & "</PreparerPersonNm>")
            sw.WriteLine("<SignatureDt>" & fecha & "</SignatureDt>")
            If DatosPrep.EspCProp = True Then sw.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            ' A PTIN on the form wins and gets a "P" prefix; otherwise the preparer's stored SSN
            ' is sent.
            If Trim(frm.tbNumPtin.Text) <> "" Then
                sw.WriteLine("<PTIN>P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Else
                sw.WriteLine("<PreparerSSN>" & Trim(DatosPrep.EspSSPatr) & "</PreparerSSN>")
            End If
            sw.WriteLine("<PreparerFirmName>")
            sw.WriteLine("<BusinessNameLine1Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            sw.WriteLine("</PreparerFirmName>")

            sw.WriteLine("<PreparerUSAddress>")
            sw.WriteLine("<AddressLine1Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspDir1)) & "</AddressLine1Txt>")
            If Trim(DatosPrep.EspDir2) <> "" Then sw.WriteLine("<AddressLine2Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspDir2)) & "</AddressLine2Txt>")
            sw.WriteLine("<CityNm>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspMun)) & "</CityNm>")
            sw.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            sw.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            sw.WriteLine("</PreparerUSAddress>")

            ' b1 is reused here for the phone; the PIN no longer needs it because every PIN
            ' element has already been written.
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            sw.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")
            If Trim(DatosPrep.EspEmail) <> "" Then sw.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            sw.WriteLine("</PaidPreparerInformationGrp>")
        End If

        sw.WriteLine("</ReturnHeader>")


        '*******************************************
        b = 1
        ' documentCnt counts the 941 plus the optional semiweekly schedule and payment, which are
        ' the same two conditions that append those documents later; with both checked it is 3.
        If frm.rbD2.Checked = True Then b = b + 1
        If frm.ck7.Checked = True Then b = b + 1

        c = "documentCnt=""" & b & """"

        sw.WriteLine("<ReturnData " & c & ">")

        sw.WriteLine("<IRS941 documentName=""IRS941"" documentId=""A"">")
        ' DTemp is shared state that must hold the employee count before this routine runs.
        sw.WriteLine("<EmployeeCnt>" & DTemp & "</EmployeeCnt>")

        c = CStr(frm.un77.Value)
        ' Every amount passes through NumberAddLastZero in its string form before being written.
        b = NumberAddLastZero(c)
        sw.WriteLine("<WagesAmt>" & b & "</WagesAmt>")

        c = CStr(frm.un78.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<FederalIncomeTaxWithheldAmt>" & b & "</FederalIncomeTaxWithheldAmt>")

        sw.WriteLine("<SocialSecurityWageAndTaxGrp>")
        c = CStr(frm.un18.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<SocialSecurityTaxCashWagesAmt>" & b & "</SocialSecurityTaxCashWagesAmt>")
        c = CStr(frm.un24.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<SocialSecurityTaxAmt>" & b & "</SocialSecurityTaxAmt>")
        sw.WriteLine("</SocialSecurityWageAndTaxGrp>")

        sw.WriteLine("<SocialSecurityTipsAndTaxGrp>")
        c = CStr(frm.un19.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TaxableSocSecTipsAmt>" & b & "</TaxableSocSecTipsAmt>")
        c = CStr(frm.un25.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TaxOnSocialSecurityTipsAmt>" & b & "</TaxOnSocialSecurityTipsAmt>")
        sw.WriteLine("</SocialSecurityTipsAndTaxGrp>")

        sw.WriteLine("<MedicareWageTipsAndTaxGrp>")
        c = CStr(frm.un20.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TaxableMedicareWagesTipsAmt>" & b & "</TaxableMedicareWagesTipsAmt>")
        c = CStr(frm.un26.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TaxOnMedicareWagesTipsAmt>" & b & "</TaxOnMedicareWagesTipsAmt>")
        sw.WriteLine("</MedicareWageTipsAndTaxGrp>")

        sw.WriteLine("<AddnlMedicareWageTipsAndTaxGrp>")
        c = CStr(frm.un37.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TxblWageTipsSubjAddnlMedcrAmt>" & b & "</TxblWageTipsSubjAddnlMedcrAmt>")
        c = CStr(frm.un39.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TaxOnWageTipsSubjAddnlMedcrAmt>" & b & "</TaxOnWageTipsSubjAddnlMedcrAmt>")
        sw.WriteLine("</AddnlMedicareWageTipsAndTaxGrp>")

        c = CStr(frm.un73.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TotalSSMdcrTaxAmt>" & b & "</TotalSSMdcrTaxAmt>")

        c = CStr(frm.un74.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TaxOnUnreportedTips3121qAmt>" & b & "</TaxOnUnreportedTips3121qAmt>")

        c = CStr(frm.un27.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & b & "</TotalTaxBeforeAdjustmentAmt>")

        c = CStr(frm.un28.Value)
        b = NumberAddLastZero(c)
        ' The three adjustment lines are written only when nonzero, so negative adjustments are
        ' also included.
        If Val(b) <> 0 Then sw.WriteLine("<CurrentQtrFractionsCentsAmt>" & b & "</CurrentQtrFractionsCentsAmt>")

        c = CStr(frm.un29.Value)
        b = NumberAddLastZero(c)
        If Val(b) <> 0 Then sw.WriteLine("<CurrentQuarterSickPaymentAmt>" & b & "</CurrentQuarterSickPaymentAmt>")

        c = CStr(frm.un30.Value)
        b = NumberAddLastZero(c)
        If Val(b) <> 0 Then sw.WriteLine("<CurrQtrTipGrpTermLifeInsAdjAmt>" & b & "</CurrQtrTipGrpTermLifeInsAdjAmt>")

        c = CStr(frm.un31.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TotalTaxAfterAdjustmentAmt>" & b & "</TotalTaxAfterAdjustmentAmt>")

        c = CStr(frm.un79.Value)
        b = NumberAddLastZero(c)
        sw.WriteLine("<TotalTaxAmt>" & b & "</TotalTaxAmt>")

        c = CStr(frm.un72.Value)
        b = NumberAddLastZero(c)
        ' Deposits are written only when positive.
        If Val(b) > 0 Then sw.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")

        ' Rounded to two decimals first, e.g. 12.345 becomes 12.34 under the banker's rounding
        ' that Math.Round uses by default.
        b = Math.Round(frm.un36.Value, 2)
        c = b
        b = NumberAddLastZero(c)
        ' A positive overpayment writes the overpayment group; in every other case BalanceDueAmt
        ' is written, even when it is zero.
        If Val(b) > 0 Then

            sw.WriteLine("<OverpaymentGrp>")
            sw.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            If frm.rbA1.Checked = True Then
                sw.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
            ElseIf frm.rbA2.Checked = True Then
                sw.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
            End If
102:        sw.WriteLine("</OverpaymentGrp>")
        Else
            b = Math.Round(frm.un35.Value, 2)
            c = b
            b = NumberAddLastZero(c)
            sw.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        End If


108:    If frm.rbD3.Checked = True Then
            sw.WriteLine("<TotalTaxLessThanLimitAmtInd>X</TotalTaxLessThanLimitAmtInd>")

        End If
        If frm.rbD1.Checked = True Then

            ' If the monthly amounts fail the form's check, the writer is closed and the routine
            ' returns with answer = 162, leaving the file without its closing tags.
            If frm.CuadrarMensualConLinea12() = False Then
                sw.Close()
                answer = 162
                Exit Sub
            End If
            sw.WriteLine("<MonthlyScheduleDepositorGrp>")
            sw.WriteLine("<MonthlyScheduleDepositorInd>X</MonthlyScheduleDepositorInd>")
            c = CStr(frm.un32.Value)
            b = NumberAddLastZero(c)
            sw.WriteLine("<TaxLiabilityMonth1Amt>" & b & "</TaxLiabilityMonth1Amt>")
            c = CStr(frm.un33.Value)
            b = NumberAddLastZero(c)
            sw.WriteLine("<TaxLiabilityMonth2Amt>" & b & "</TaxLiabilityMonth2Amt>")
            c = CStr(frm.un34.Value)
            b = NumberAddLastZero(c)
            sw.WriteLine("<TaxLiabilityMonth3Amt>" & b & "</TaxLiabilityMonth3Amt>")
            ' The quarter total is summed here in Decimal from the three months, e.g. 100.50 + 200
            ' + 50.25 = 350.75, and is not read from a form field.
            c = CStr(CDec(frm.un32.Value) + CDec(frm.un33.Value) + CDec(frm.un34.Value))
            b = NumberAddLastZero(c)
            sw.WriteLine("<TotalQuarterTaxLiabilityAmt>" & b & "</TotalQuarterTaxLiabilityAmt>")
            sw.WriteLine("</MonthlyScheduleDepositorGrp>")
        End If
        ' Semiweekly depositors write only the indicator here; their amounts go in the separate
        ' schedule document added below.
        If frm.rbD2.Checked = True Then
            sw.WriteLine("<SemiweeklyScheduleDepositorInd>X</SemiweeklyScheduleDepositorInd>")
        End If

        If frm.ck0.Checked = True Then
            sw.WriteLine("<BusinessClosedGrp>")
            sw.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")
            ' mFecImp is read as eight characters: the two-character month, two-character day and
            ' four-character year are reordered into year-month-day with dashes.
            c = Mid(frm.mFecImp.Text, 5, 4) + "-" + Mid(frm.mFecImp.Text, 1, 2) + "-" + Mid(frm.mFecImp.Text, 3, 2)
            sw.WriteLine("<FinalWagesPaidDt>" & c & "</FinalWagesPaidDt>")
            sw.WriteLine("</BusinessClosedGrp>")
        End If

        sw.WriteLine("</IRS941>")

        ' The writer is closed before the schedule and payment routines run, so anything they add
        ' to the file lands inside ReturnData, ahead of the closing tags.
        sw.Close()
        If frm.rbD2.Checked = True Then
            CreateAnejoBXML2026(frm)
            ' answer = 162 from the schedule routine also stops the export before the closing tags
            ' are appended.
            If answer = 162 Then Exit Sub
        End If

        If frm.ck7.Checked = True Then CreateIRSPayment2026(frm)

        Dim SWX As StreamWriter
        ' File.AppendText reopens the existing file for appending, so nothing written earlier is
        ' overwritten.
        SWX = File.AppendText(FileToSave)

        SWX.WriteLine("</ReturnData>")
        SWX.WriteLine("</Return>")
        SWX.Close()

        ' The red "Completado" text is the only sign of success that the form receives.
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()


    End Sub

End Module
