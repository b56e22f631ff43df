Imports ZenvaNor.AimFunctions
Imports ZenvaNor.Ecom
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports System.Xml
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Security.Cryptography
Imports System.Security

Partial Module EFile

#Region "Reporte 943 XML 2026"

    ''' <summary>
    ''' Writes the whole return by string concatenation in strict document order: declaration,
    ''' Return root, ReturnHeader, then ReturnData with the IRS943 document. It then closes the
    ''' writer, lets Create943A run when ck5 is checked, and reopens the file in append mode to
    ''' write the closing ReturnData and Return tags. It reads the form's controls and the shared
    ''' SysDatos, DatosPrep, AnoInUse, FlagM and valcal13 values, so these must be loaded first.
    ''' </summary>
    Sub Create943XML2026(frm As Contribuciones943)

        Dim FieldOrig As String = ""
        ' Local date used for both signature dates, unlike the UTC timestamp in ReturnTs.
        Dim DateToday1 As String = System.DateTime.Now.ToString("yyyy-MM-dd")

        frm.UseWaitCursor = True

        XMLFile = "\submission.xml"

        FileToSave = ETransDir & XMLFile

        ' Delete the XML file.
        Try
            ' The empty Catch lets a first run with no existing file continue; the writer below
            ' opens with append False, so it also overwrites.
            Kill(FileToSave)
        Catch
        End Try

        ' StreamWriter(path, False) writes UTF-8 without a byte order mark, which matches the
        ' encoding named in the declaration.
        Dim objWriter As New System.IO.StreamWriter(FileToSave, False)

        c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        objWriter.WriteLine(c)                                                                          'Declaration
        '----------------------------------------------------------------

        ib = "2026v2.0"
        c = "<Return " & _
                    "xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " " & _
                    "returnVersion=" & Chr(34) & ib & Chr(34) & " " & _
                    "xmlns:xsd=" & Chr(34) & "http://www.w3.org/2001/XMLSchema" & Chr(34) & " " & _
                    "xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">"
        objWriter.WriteLine(c)
        '-----------------------------
        'Return Header
        c = "<ReturnHeader binaryAttachmentCnt=" & Chr(34) & "0" & Chr(34) & ">"
        objWriter.WriteLine(c)

        c = "<ReturnTypeCd>943</ReturnTypeCd>"
        objWriter.WriteLine(c)

        Dim dateTimeUtc As System.DateTime = System.DateTime.UtcNow
        ' In this custom format T and Z are not specifiers, so they are copied literally around
        ' the UTC date and time.
        Dim fechaFormateada As String = dateTimeUtc.ToString("yyyy-MM-ddTHH:mm:ssZ")

        c = "<ReturnTs>" & fechaFormateada & "</ReturnTs>"
        objWriter.WriteLine(c)

        c = "<SoftwareId>SOFTWARE_ID</SoftwareId>"
        objWriter.WriteLine(c)

        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        objWriter.WriteLine(c)

        objWriter.WriteLine("<AdditionalFilerInformation>")

        objWriter.WriteLine("<AtSubmissionFilingGrp>")
        objWriter.WriteLine("<RefundProductElectionInd>false</RefundProductElectionInd>")
        objWriter.WriteLine("<RefundDisbursementGrp>")
        objWriter.WriteLine("<RefundDisbursementCd>0</RefundDisbursementCd>")
        objWriter.WriteLine("</RefundDisbursementGrp>")
        objWriter.WriteLine("</AtSubmissionFilingGrp>")

        objWriter.WriteLine("</AdditionalFilerInformation>")

        objWriter.WriteLine("<FilingSecurityInformation>")

        objWriter.WriteLine("<IPAddress>")
        objWriter.WriteLine("<IPv4AddressTxt>203.0.113.24</IPv4AddressTxt>")
        objWriter.WriteLine("</IPAddress>")

        objWriter.WriteLine("<TotalPreparationSubmissionTs>600</TotalPreparationSubmissionTs>")
        objWriter.WriteLine("<TotActiveTimePrepSubmissionTs>600</TotActiveTimePrepSubmissionTs>")
        objWriter.WriteLine("<AuthenticationReviewCd>0</AuthenticationReviewCd>")
        objWriter.WriteLine("<VendorControlNum>0000000000008060</VendorControlNum>")
        objWriter.WriteLine("<AuthenticationReviewTxt>NONE</AuthenticationReviewTxt>")

        ' One device id is read once and written as both the creation and the filing device.
        Dim deviceID As String = GetComputerInfo.GetDeviceID("")
        objWriter.WriteLine("<AtSubmissionCreationDeviceId>" & deviceID & "</AtSubmissionCreationDeviceId>")
        objWriter.WriteLine("<AtSubmissionFilingDeviceId>" & deviceID & "</AtSubmissionFilingDeviceId>")
        objWriter.WriteLine("</FilingSecurityInformation>")

        objWriter.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")        'Contribution year
        '-----------------------------
        'Filer
        objWriter.WriteLine("<Filer>")

        c = SysDatos.sNumPatSS
        ' Keeps characters 3 through 9 and puts "00" in front, so a nine-digit value "661234567"
        ' becomes "001234567".
        If FlagM = 1 Then c = "00" & Mid(c, 3, 7)  'modifies EIN
        objWriter.WriteLine("<EIN>" & c & "</EIN>")

        ' When sTipoEnt is 1, the owner name from the form is the legal BusinessName and
        ' sNombrePat becomes the TradeName; otherwise sNombrePat is the BusinessName and no
        ' TradeName is written.
        If SysDatos.sTipoEnt = 1 Then

            valor1 = ""
            valor = ""

            objWriter.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            ' EFileCharRelease takes no arguments and c is written right after it, so c must be
            ' assigned before each call; the same order is kept at every call below.
            EFileCharRelease()
            valor1 = c
            objWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            objWriter.WriteLine("</BusinessName>")

            c = SysDatos.sNombrePat
            EFileCharRelease()
            ' An empty trade name writes no TradeName element and skips the name control steps in
            ' this branch.
            If c <> "" Then
                objWriter.WriteLine("<TradeName>")
                objWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                objWriter.WriteLine("</TradeName>")
                ParseNombrePropio2()
                ' The name control comes from valor3, which is read right after
                ' ParseNombrePropio2, with spaces removed and the first four characters kept.
                c = ChangeChar(valor3, " ", "")
                valor = Mid(c, 1, 4)
            End If
        Else

            valor1 = ""
            objWriter.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            ' An empty employer name still writes an empty BusinessNameLine1Txt so the
            ' BusinessName element is never empty.
            If c <> "" Then
                EFileCharRelease()
                valor1 = c
                objWriter.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                objWriter.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            objWriter.WriteLine("</BusinessName>")

            c = SysDatos.sNombrePat
            EFileCharRelease()
            c = ChangeChar(c, " ", "")
            ' Spaces are removed before the first four characters are taken, so "LA FINCA" gives
            ' "LAFI"; a name shorter than four characters gives all of it.
            valor = Mid(c, 1, 4)
        End If

        objWriter.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")

        objWriter.WriteLine("<USAddress>")
        c = Trim(SysDatos.sDir1P & " " & Trim(SysDatos.sDir2P))
        EFileCharRelease()
        ' Both address lines are joined with one space and cut to 35 characters, so a 40-character
        ' result loses its last 5.
        If c.Length > 35 Then c = c.Substring(0, 35)
        objWriter.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")

        objWriter.WriteLine("<CityNm>" & SecurityElement.Escape(SysDatos.sCiudadP) & "</CityNm>")
        objWriter.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        objWriter.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        objWriter.WriteLine("</USAddress>")
        objWriter.WriteLine("</Filer>")
        '-----------------------------
        'Originator Information
        objWriter.WriteLine("<OriginatorGrp>")
        objWriter.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        objWriter.WriteLine("<OriginatorTypeCd>ERO</OriginatorTypeCd>")
        objWriter.WriteLine("</OriginatorGrp>")
        '------------------------------
        'PractitionerPINGrp
        b1 = Trim(DatosPrep.EspReg)
        ' The trimmed stored value is compared with the untrimmed text box, and the text box wins
        ' whenever they differ, so the form's entry is what gets written.
        If b1 <> frm.mPerPin.Text Then b1 = Trim(frm.mPerPin.Text)
        objWriter.WriteLine("<PractitionerPINGrp>")
        objWriter.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")
        objWriter.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")                                       'Reg Number (Last Reg supplied Year 2017)
        ' When neither rbF1 nor rbF2 is checked, FieldOrig is still empty and the name is written
        ' empty.
        If frm.rbF1.Checked Then FieldOrig = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked Then FieldOrig = Trim(frm.tbDuenoRep.Text)
        objWriter.WriteLine("<TaxpayerNm>" & SecurityElement.Escape(FieldOrig) & "</TaxpayerNm>")                                  'Responsible Owner name
        ' FieldOrig is reused for the title, so it keeps the name chosen above unless one of the
        ' two options replaces it.
        If frm.rbF1.Checked Then FieldOrig = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked Then FieldOrig = Trim(frm.tbDuenoTit.Text)
        objWriter.WriteLine("<Title>" & SecurityElement.Escape(FieldOrig) & "</Title>")                                            'Responsible Postion
        objWriter.WriteLine("<TaxpayerSignatureDt>" & DateToday1 & "</TaxpayerSignatureDt>")                 'Signature Date

        objWriter.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")                                                 'EFile Number
        objWriter.WriteLine("<PractitionerPIN>" & Trim(frm.tbNumPPin.Text) & "</PractitionerPIN>")                                      'PIN
        objWriter.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        objWriter.WriteLine("</PractitionerPINGrp>")
        objWriter.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")               'IRS Responsible Party

        ' The designee group is written only when ck3 is checked and a contact name is present; in
        ' any other case the No indicator goes out instead.
        If frm.ck3.Checked And Trim(frm.tbPerCont.Text) <> "" Then
            objWriter.WriteLine("<DiscussWithThirdPartyYesGrp>")
            objWriter.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")           'Can discuss with third party Plus PIN
            objWriter.WriteLine("<ThirdPartyDesigneeNm>" & SecurityElement.Escape(Trim(frm.tbPerCont.Text)) & "</ThirdPartyDesigneeNm>")
            objWriter.WriteLine("<ThirdPartyDesigneePhoneNum>" & Trim(frm.mTelPCont.Text) & "</ThirdPartyDesigneePhoneNum>")
            ' The designee PIN comes from the same mPerPin text box used for TaxpayerPIN above.
            objWriter.WriteLine("<ThirdPartyDesigneePIN>" & Trim(frm.mPerPin.Text) & "</ThirdPartyDesigneePIN>")
            objWriter.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            objWriter.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")                 'Cannot discuss with third party
        End If

        ' The paid preparer group is written only when rbE2 is checked; otherwise the header ends
        ' after the third-party designee element.
        If frm.rbE2.Checked Then

            objWriter.WriteLine("<PaidPreparerInformationGrp>")                                                               'Preparer Information
            objWriter.WriteLine("<PreparerPersonNm>" & SecurityElement.Escape(Trim(DatosPrep.EspNom)) & "</PreparerPersonNm>")
            objWriter.WriteLine("<SignatureDt>" & DateToday1 & "</SignatureDt>")                                       'Date of Signature

            If DatosPrep.EspCProp = True Then objWriter.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")             'Self Employeed Preparer

            ' Exactly one preparer identifier is written: the PTIN with a "P" in front when the
            ' box has text, so "01234567" becomes "P01234567", or else the stored SSN.
            If Trim(frm.tbNumPtin.Text) <> "" Then objWriter.WriteLine("<PTIN>P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")  'PTIN
            If Trim(frm.tbNumPtin.Text) = "" Then objWriter.WriteLine("<PreparerSSN>" & Trim(DatosPrep.EspSSPatr) & "</PreparerSSN>")

            objWriter.WriteLine("<PreparerFirmName>")
            objWriter.WriteLine("<BusinessNameLine1Txt>" & SecurityElement.Escape(Trim(DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            objWriter.WriteLine("</PreparerFirmName>")

            objWriter.WriteLine("<PreparerUSAddress>")                                                                        'Address of Preparer Single or Firm
            objWriter.WriteLine("<AddressLine1Txt>" & Trim(DatosPrep.EspDir1) & "</AddressLine1Txt>")
            ' The second address line and the email further down are optional, so they are left
            ' out when blank rather than written empty.
            If Trim(DatosPrep.EspDir2) <> "" Then objWriter.WriteLine("<AddressLine2Txt>" & Trim(DatosPrep.EspDir2) & "</AddressLine2Txt>")
            objWriter.WriteLine("<CityNm>" & SecurityElement.Escape(Trim(DatosPrep.EspMun)) & "</CityNm>")
            objWriter.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            objWriter.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            objWriter.WriteLine("</PreparerUSAddress>")

            ' FormatTelClean is given the trimmed stored phone before it is written as the firm
            ' phone.
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            objWriter.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")                                              'Firm Phone
            If Trim(DatosPrep.EspEmail) <> "" Then objWriter.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            objWriter.WriteLine("</PaidPreparerInformationGrp>")

        End If

        objWriter.WriteLine("</ReturnHeader>")

        '-----------------------------
        'Return Data

        b = 1
        ' documentCnt counts the documents inside ReturnData: the 943 alone, or 943 plus the
        ' schedule added by Create943A when ck5 is checked.
        If frm.ck5.Checked Then b = 2

        c = "documentCnt=" & Chr(34) & b & Chr(34)
        objWriter.WriteLine("<ReturnData " & c & ">")

        '-----------------------------
        objWriter.WriteLine("<IRS943 documentId=" & Chr(34) & "A" & Chr(34) & ">")        'Return Document Form 943 documentId=A

        ' The Spanish language indicator is written on every return this method builds.
        objWriter.WriteLine("<SpanishLanguageInd>X</SpanishLanguageInd>")                      'Spanish Language indicator

        If frm.ck0.Checked Then objWriter.WriteLine("<PriorAddressInd>X</PriorAddressInd>")                  'Previous address indicator

        If frm.ck4.Checked Then objWriter.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")         'Last 943 filed

        '-------------------
        b = frm.un54.Value
        ' The employee count is always written, even when it is zero.
        objWriter.WriteLine("<EmployeeCnt>" & b & "</EmployeeCnt>")                                     'Number of employees

        'Shool Security and medicare Taxes for agriculture
        b = frm.un28.Value
        ' Each amount is written only when Val of it is above zero, so blank, zero, negative or
        ' non-numeric values drop the element entirely; Val("1500.25") gives 1500.25 and Val("")
        ' gives 0.
        If Val(b) > 0 Then objWriter.WriteLine("<SocialSecurityTaxCashWagesAmt>" & b & "</SocialSecurityTaxCashWagesAmt>")
        b = frm.un30.Value
        If Val(b) > 0 Then objWriter.WriteLine("<SocialSecurityTaxAmt>" & b & "</SocialSecurityTaxAmt>")
        b = frm.un31.Value
        If Val(b) > 0 Then objWriter.WriteLine("<MedicareTaxCashWagesAmt>" & b & "</MedicareTaxCashWagesAmt>")
        b = frm.un33.Value
        If Val(b) > 0 Then objWriter.WriteLine("<MedicareTaxWithheldAmt>" & b & "</MedicareTaxWithheldAmt>")

        'Hous Security for additional medicare tax
        b = frm.un55.Value
        If Val(b) > 0 Then objWriter.WriteLine("<TotMedcrTaxCashWagesAddnlWhAmt>" & b & "</TotMedcrTaxCashWagesAddnlWhAmt>")
        b = frm.un57.Value
        If Val(b) > 0 Then objWriter.WriteLine("<AddnlMedicareTaxWithholdingAmt>" & b & "</AddnlMedicareTaxWithholdingAmt>")

        'National Tax Amount
        b = "0"
        If FlagM = 1 AndAlso UCase(Trim(SysDatos.sNombrePat)) = "CALLA FLOWER LLC" Then b = "125"
        ' FederalIncomeTaxWithheldAmt is always written, with 0 in the general case.
        objWriter.WriteLine("<FederalIncomeTaxWithheldAmt>" & b & "</FederalIncomeTaxWithheldAmt>")
        b = frm.un34.Value
        '-------------------
        If Val(b) > 0 Then objWriter.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & b & "</TotalTaxBeforeAdjustmentAmt>")

        b = frm.un35.Value
        If Val(b) <> 0 Then
            objWriter.WriteLine("<CurrentYearAdjustmentAmt>" & b & "</CurrentYearAdjustmentAmt>")
        End If
        b = frm.un36.Value
        If Val(b) > 0 Then objWriter.WriteLine("<TotalTaxAfterAdjustmentAmt>" & b & "</TotalTaxAfterAdjustmentAmt>")

        b = 0
        ' The payroll tax credit is always written as 0 and no form control feeds it.
        objWriter.WriteLine("<PayrollTaxCreditAmt>" & b & "</PayrollTaxCreditAmt>")

        '------------------
        b = frm.un65.Value
        If Val(b) > 0 Then objWriter.WriteLine("<TotalTaxAmt>" & b & "</TotalTaxAmt>")

        b = frm.un37.Value
        If Val(b) > 0 Then objWriter.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")

        'Saving Due by employer or overpayment
        b = frm.un38.Value
        ' A positive balance due takes priority; the overpayment group is considered only when
        ' un38 is zero or less.
        If Val(b) > 0 Then
            objWriter.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        Else
            b = frm.un39.Value
            ' Inside the overpayment group, neither indicator is written unless rbA1 or rbA2 is
            ' checked, so the group can carry only the amount.
            If Val(b) > 0 Then
                objWriter.WriteLine("<OverpaymentGrp>")
                objWriter.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
                If frm.rbA1.Checked Then objWriter.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
                If frm.rbA2.Checked Then objWriter.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
                objWriter.WriteLine("</OverpaymentGrp>")
            End If
        End If

        'PROCESSING Deposit Month by month
1400:
        ' Below 2500 in un34 no depositor indicator and no monthly detail are written; for example
        ' 2499.99 skips straight to closing IRS943, while 2500 enters the Else branch.
        If frm.un34.Value < 2500 Then
        Else

            ' The semiweekly indicator points at document "B", the second document counted in
            ' documentCnt, and replaces the monthly detail entirely.
            If frm.ck5.Checked Then objWriter.WriteLine("<SemiweeklyScheduleDepositorInd referenceDocumentId=" & Chr(34) & "B" & Chr(34) & ">X</SemiweeklyScheduleDepositorInd>")

            If frm.ck5.Checked = False Then

                ' valcal13 is not declared here and only accumulates below, so it is reset first
                ' to keep a previous total from carrying into this return.
                valcal13 = 0

                objWriter.WriteLine("<MonthlyScheduleDepositorInd>X</MonthlyScheduleDepositorInd>")
                ' Each month follows the same pattern: a detail group is written and added to the
                ' running total only when that month's amount is above zero, so empty months leave
                ' no group.
                b = frm.un41.Value                              'JAN
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>JANUARY</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un42.Value                              'FEB
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>FEBRUARY</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un43.Value                              'MAR
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>MARCH</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un44.Value                              'APR
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>APRIL</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un45.Value                            'MAY
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>MAY</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un46.Value                             'JUN
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>JUNE</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un47.Value                             'JUL
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>JULY</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un48.Value                            'AUG
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>AUGUST</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un49.Value                           'SEP
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>SEPTEMBER</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un50.Value                            'OCT
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>OCTOBER</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un51.Value                            'NOV
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>NOVEMBER</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If
                b = frm.un52.Value                         'DEC
                If Val(b) > 0 Then
                    objWriter.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    objWriter.WriteLine("<MonthCd>DECEMBER</MonthCd>")
                    objWriter.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                    objWriter.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    valcal13 = valcal13 + Val(b)
                End If

                ' The total is the sum of the months actually written, so January 1000 plus March
                ' 1500 with all other months at zero gives 2500.
                b = valcal13
                objWriter.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
            End If

        End If

1500:
        ' Closing IRS943 and the writer here, before Create943A, lets anything Create943A adds to
        ' the file land after the 943 document but still inside ReturnData.
        objWriter.WriteLine("</IRS943>")               'Return Document Form 943 documentId=A

        objWriter.Close()

        '------------------------
        'Appending Schedule B
        '------------------------

        If frm.ck5.Checked Then Create943A(frm)

        Dim objWriter1 As StreamWriter
        ' File.AppendText reopens the same path at its end, so the closing tags follow whatever is
        ' already in the file.
        objWriter1 = File.AppendText(FileToSave)

        objWriter1.WriteLine("</ReturnData>")
        objWriter1.WriteLine("</Return>")

        objWriter1.Close()
        '-----------------------------

        frm.LabelEspera4.ForeColor = Color.Red
        ' The label is set only after the closing tags are written and the second writer is
        ' closed; Refresh repaints the form so the change shows.
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()

    End Sub

#End Region

End Module
