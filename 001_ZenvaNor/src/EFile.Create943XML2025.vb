Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl


Partial Public Module EFile

#Region "Form943"

    ''' <summary>
    ''' Builds the whole return in FileToSave in two passes. The header and the IRS943 document are
    ''' written through W1, which is then closed. If ck5 is checked, Create943A runs next. Finally
    ''' the file is reopened in append mode to write the closing ReturnData and Return tags. Any
    ''' output added to FileToSave between those two passes therefore ends up inside ReturnData.
    ''' </summary>
    Public Sub Create943XML2025(ByVal frm As Contribuciones943)

        ' Starts empty, so TaxpayerNm and Title are written empty when neither rbF1 nor rbF2 is
        ' checked.
        Dim firmante As String = ""
        Dim fechasched As String

        ' Local date in yyyy-MM-dd form, used for both the taxpayer and the preparer signature
        ' dates below.
        fechasched = DateTime.Now.ToString("yyyy-MM-dd")

        frm.UseWaitCursor = True

        XMLFile = "\submission.xml"

        ' FileToSave is the same path the append pass reopens at the end, so it must not change
        ' between the two passes.
        FileToSave = ETransDir & XMLFile

        '*****************************************************************
        'Iniciar El Documento XML
        '*****************************************************************

        Try
            ' Kill throws when the file does not exist; the empty Catch lets a first run go on.
            ' The StreamWriter below, opened with append False, would truncate an existing file
            ' anyway.
            Kill(FileToSave)
        Catch

        End Try


        ' This StreamWriter constructor writes UTF-8 without a byte order mark, which agrees with
        ' the encoding named in the declaration line.
        Dim W1 As IO.StreamWriter = New IO.StreamWriter(FileToSave, False)

        '****************************************************************
        '*****************************************************************
        'Return Encabezado del documento XML
        '*****************************************************************
        c = "<?xml version=""1.0"" encoding=""UTF-8""?>"
        W1.WriteLine(c)
        ' Value of the returnVersion attribute on the root Return element.
        ib = "2025v4.0"
        c = "<Return xmlns=""http://www.irs.gov/efile"" returnVersion=""" & ib & """ xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:efile=""http://www.irs.gov/efile"">"
        W1.WriteLine(c)

        ' The count is always 0 because this method writes no binary attachments.
        c = "<ReturnHeader binaryAttachmentCnt=""0"">"
        W1.WriteLine(c)
        c = "<ReturnTypeCd>943</ReturnTypeCd>"
        W1.WriteLine(c)

        'Cambio XML2023
        Dim utcNow As DateTime = DateTime.UtcNow
        ' Converts to UTC and adds a literal Z, giving a form like yyyy-MM-ddTHH:mm:ssZ with no
        ' fractional seconds.
        Dim formattedDate As String = utcNow.ToString("yyyy-MM-ddTHH:mm:ssZ")

        c = "<ReturnTs>" & formattedDate & "</ReturnTs>"
        W1.WriteLine(c)
        c = "<SoftwareId>YOUR_SOFTWARE_ID</SoftwareId>"
        W1.WriteLine(c)
        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        W1.WriteLine(c)

        ' Every run writes the same fixed values in this block; none of them come from the form.
        W1.WriteLine("<AdditionalFilerInformation>")
        W1.WriteLine("<AtSubmissionFilingGrp>")
        W1.WriteLine("<RefundProductElectionInd>false</RefundProductElectionInd>")
        W1.WriteLine("<RefundDisbursementGrp>")
        W1.WriteLine("<RefundDisbursementCd>0</RefundDisbursementCd>")
        W1.WriteLine("</RefundDisbursementGrp>")
        W1.WriteLine("</AtSubmissionFilingGrp>")
        W1.WriteLine("</AdditionalFilerInformation>")

        ' Apart from the device id, every value in this block is fixed text.
        W1.WriteLine("<FilingSecurityInformation>")
        W1.WriteLine("<IPAddress>")
        W1.WriteLine("<IPv4AddressTxt>203.0.113.24</IPv4AddressTxt>")
        W1.WriteLine("</IPAddress>")
        W1.WriteLine("<TotalPreparationSubmissionTs>600</TotalPreparationSubmissionTs>")
        W1.WriteLine("<TotActiveTimePrepSubmissionTs>600</TotActiveTimePrepSubmissionTs>")
        W1.WriteLine("<AuthenticationReviewCd>0</AuthenticationReviewCd>")
        W1.WriteLine("<VendorControlNum>0000000000008060</VendorControlNum>")
        W1.WriteLine("<AuthenticationReviewTxt>NONE</AuthenticationReviewTxt>")
        Dim deviceID As String
        ' The same device id is written both as the creation device and as the filing device.
        deviceID = GetComputerInfo.GetDeviceID("")
        W1.WriteLine("<AtSubmissionCreationDeviceId>" & deviceID & "</AtSubmissionCreationDeviceId>")
        W1.WriteLine("<AtSubmissionFilingDeviceId>" & deviceID & "</AtSubmissionFilingDeviceId>")
        W1.WriteLine("</FilingSecurityInformation>")

        ' The tax year comes from AnoInUse, not from the date of the run.
        W1.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")

        '****************************************************************
        '****************************************************************

        '***************************************************************
        '***************************************************************
        'Contribuye 943
        '***************************************************************
        W1.WriteLine("<Filer>")

        ' When FlagM is 1, only characters 3 to 9 of sNumPatSS are kept and "00" is put in front.
        ' For example, "123456789" becomes "00" & "3456789", which is "003456789".
        c = SysDatos.sNumPatSS
        If FlagM = 1 Then
            c = "00" & Mid(c, 3, 7)
        End If
        W1.WriteLine("<EIN>" & c & "</EIN>")

        ' For type 1, the legal name comes from the form's owner field and sNombrePat becomes the
        ' trade name. The name control is then taken from valor3 after ParseNombrePropio2. This
        ' is done whether or not sNombrePat is empty.
        If SysDatos.sTipoEnt = 1 Then       '1 Individual
            valor1 = ""
            W1.WriteLine("<BusinessName>")
            ' The text is placed in c before EFileCharRelease is called, and c is read only after
            ' the call, so this order must be kept wherever the pattern repeats.
            c = Trim(frm.tbDuenoRep.Text)
            EFileCharRelease()
            valor1 = c
            W1.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            W1.WriteLine("</BusinessName>")
            c = SysDatos.sNombrePat
            EFileCharRelease()
            If Not c = "" Then
                W1.WriteLine("<TradeName>")
                W1.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                W1.WriteLine("</TradeName>")
            End If
            ParseNombrePropio2()
            c = ChangeChar(valor3, " ", "")
            valor = Mid(c, 1, 4)
        Else
            valor1 = ""
            W1.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            If Not c = "" Then
                EFileCharRelease()
                valor1 = c
                W1.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                W1.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            W1.WriteLine("</BusinessName>")
            ' The name control is the first four characters once spaces are removed. "ABC FARMS"
            ' becomes "ABCFARMS", which gives "ABCF". A shorter name such as "AB" stays "AB",
            ' because Mid does not pad.
            c = SysDatos.sNombrePat
            EFileCharRelease()
            c = ChangeChar(c, " ", "")
            valor = Mid(c, 1, 4)
        End If
        W1.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")

        W1.WriteLine("<USAddress>")
        ' The inner Trim drops a blank second line, so the outer Trim removes the joining space.
        ' For example, "10 MAIN ST" plus "" stays "10 MAIN ST".
        c = Trim(SysDatos.sDir1P & " " & Trim(SysDatos.sDir2P))
        EFileCharRelease()
        ' The 35-character cut is applied after EFileCharRelease, so the limit counts the
        ' processed text.
        If c.Length > 35 Then c = c.Substring(0, 35)

        W1.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        ' City, state and ZIP are written as stored; unlike the name and street, they do not pass
        ' through EFileCharRelease.
        W1.WriteLine("<CityNm>" & SysDatos.sCiudadP & "</CityNm>")
        W1.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        W1.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        W1.WriteLine("</USAddress>")

        W1.WriteLine("</Filer>")

        '****************************************************************
        'Cambios para efile 2019
        W1.WriteLine("<OriginatorGrp>")
        W1.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        W1.WriteLine("<OriginatorTypeCd>ERO</OriginatorTypeCd>")
        W1.WriteLine("</OriginatorGrp>")


        '****************************************************************
        '****************************************************************
        'Preparer and PIN Information
        '****************************************************************
        '****************************************************************
        b1 = Trim(DatosPrep.EspReg)                         'Registration Clave
        If Not b1 = frm.mPerPin.Text Then
            b1 = Trim(frm.mPerPin.Text)
        End If
        W1.WriteLine("<PractitionerPINGrp>")

        W1.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")

        W1.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")
        ' rbF1 takes the signer from the contact person and position fields; rbF2 takes the owner
        ' and title fields. Each pair of If lines sets firmante just before it is written.
        If frm.rbF1.Checked Then firmante = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked Then firmante = Trim(frm.tbDuenoRep.Text)
        W1.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(firmante) & "</TaxpayerNm>")
        If frm.rbF1.Checked Then firmante = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked Then firmante = Trim(frm.tbDuenoTit.Text)
        W1.WriteLine("<Title>" & System.Security.SecurityElement.Escape(firmante) & "</Title>")
        W1.WriteLine("<TaxpayerSignatureDt>" & fechasched & "</TaxpayerSignatureDt>")
        'Cambios para efile 2019
        W1.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        W1.WriteLine("<PractitionerPIN>" & b1 & "</PractitionerPIN>")
        W1.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        W1.WriteLine("</PractitionerPINGrp>")
        ' Always written as 1; no form field affects it.
        W1.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")

        ' The designee group needs both the ck3 box and a non-blank contact name. In every other
        ' case the No indicator is written. The designee PIN reuses mPerPin, the same field that
        ' fills b1 above.
        If (frm.ck3.Checked = True And (Trim(frm.tbPerCont.Text) <> "")) Then
            W1.WriteLine("<DiscussWithThirdPartyYesGrp>")
            W1.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")
            W1.WriteLine("<ThirdPartyDesigneeNm>" & System.Security.SecurityElement.Escape(Trim(frm.tbPerCont.Text)) & "</ThirdPartyDesigneeNm>")
            W1.WriteLine("<ThirdPartyDesigneePhoneNum>" & Trim(frm.mTelPCont.Text) & "</ThirdPartyDesigneePhoneNum>")
            W1.WriteLine("<ThirdPartyDesigneePIN>" & Trim(frm.mPerPin.Text) & "</ThirdPartyDesigneePIN>")
            W1.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            W1.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        '-----****Agregado noviembre 2022********--------
        If frm.rbE2.Checked Then
            W1.WriteLine("<PaidPreparerInformationGrp>")
            W1.WriteLine("<PreparerPersonNm>" & Trim(DatosPrep.EspNom) & "</PreparerPersonNm>")
            W1.WriteLine("<SignatureDt>" & fechasched & "</SignatureDt>")
            If DatosPrep.EspCProp = True Then W1.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            If Not Trim(frm.tbNumPtin.Text) = "" Then
                W1.WriteLine("<PTIN>P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Else
                W1.WriteLine("<PreparerSSN>" & Trim(DatosPrep.EspSSPatr) & "</PreparerSSN>")
            End If
            W1.WriteLine("<PreparerFirmName>")
            W1.WriteLine("<BusinessNameLine1Txt>" & System.Security.SecurityElement.Escape(Trim(DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            W1.WriteLine("</PreparerFirmName>")
            W1.WriteLine("<PreparerUSAddress>")
            W1.WriteLine("<AddressLine1Txt>" & Trim(DatosPrep.EspDir1) & "</AddressLine1Txt>")
            If Not Trim(DatosPrep.EspDir2) = "" Then W1.WriteLine("<AddressLine2Txt>" & Trim(DatosPrep.EspDir2) & "</AddressLine2Txt>")
            W1.WriteLine("<CityNm>" & Trim(DatosPrep.EspMun) & "</CityNm>")
            W1.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            W1.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            W1.WriteLine("</PreparerUSAddress>")
            ' b1 is reused for the phone number here. Both PIN elements have already been written
            ' by this point, so the reuse does not affect them.
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            W1.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")
            If Not Trim(DatosPrep.EspEmail) = "" Then W1.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            W1.WriteLine("</PaidPreparerInformationGrp>")
        End If
        'Fin cambios 2023
        W1.WriteLine("</ReturnHeader>")

        '****************************************************************
        '****************************************************************
        'Documentos 943
        '****************************************************************
        '****************************************************************

        b = 1
        ' The document count must match the documents actually written: IRS943 always, plus a
        ' second one when ck5 is checked. The same ck5 test later decides whether Create943A runs,
        ' and the semiweekly indicator refers to that document as "B".
        If frm.ck5.Checked Then b = 2

        c = "documentCnt=""" & b & """"
        W1.WriteLine("<ReturnData " & c & ">")
        '****************************************************************
        '****************************************************************

        '****************************************************************
        '****************************************************************
        'Documento SW Header, Verificamos las cantidades
        '****************************************************************
        '****************************************************************

        c = "<IRS943 documentName=""IRS943"" documentId=""A"">"
        W1.WriteLine(c)

        '    <SpanishLanguageInd>X</SpanishLanguageInd> (AGREGADO EFILE URGENTE) ALTERNATIVE LANGUAGE TAXPAYER
        W1.WriteLine("<SpanishLanguageInd>X</SpanishLanguageInd>")

        If frm.ck0.Checked Then W1.WriteLine("<PriorAddressInd>X</PriorAddressInd>")

        If frm.ck4.Checked Then W1.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")

        ' EmployeeCnt is written even when it is zero, unlike the amounts below.
        b = frm.un54.Value
        W1.WriteLine("<EmployeeCnt>" & b & "</EmployeeCnt>")

        'Release 2021 New Fields (AGREGADO EFILE, URGENTE, FEB 25, 2021)

        '    <SocialSecurityTaxCashWagesAmt>604</SocialSecurityTaxCashWagesAmt>
        b = frm.un28.Value
        ' Val is 0 for blank or non-numeric text, so such amounts are left out. Negative amounts
        ' are left out too, except the current-year adjustment, which is written whenever it is
        ' not zero.
        If Val(b) > 0 Then W1.WriteLine("<SocialSecurityTaxCashWagesAmt>" & b & "</SocialSecurityTaxCashWagesAmt>")

        '    <SocialSecurityTaxAmt>44</SocialSecurityTaxAmt>
        b = frm.un30.Value
        If Val(b) > 0 Then W1.WriteLine("<SocialSecurityTaxAmt>" & b & "</SocialSecurityTaxAmt>")

        '    <MedicareTaxCashWagesAmt>1450</MedicareTaxCashWagesAmt>
        b = frm.un31.Value
        If Val(b) > 0 Then W1.WriteLine("<MedicareTaxCashWagesAmt>" & b & "</MedicareTaxCashWagesAmt>")

        '    <MedicareTaxWithheldAmt>103</MedicareTaxWithheldAmt>
        '    <TotMedcrTaxCashWagesAddnlWhAmt>51179</TotMedcrTaxCashWagesAddnlWhAmt>
        '    <AddnlMedicareTaxWithholdingAmt>461</AddnlMedicareTaxWithholdingAmt>

        b = frm.un33.Value
        If Val(b) > 0 Then W1.WriteLine("<MedicareTaxWithheldAmt>" & b & "</MedicareTaxWithheldAmt>")

        'TotMedcrTaxCashWagesAddnlWhAmt (Wages subject to Medicare Tax and additional withholding)
        b = frm.un55.Value
        If Val(b) > 0 Then W1.WriteLine("<TotMedcrTaxCashWagesAddnlWhAmt>" & b & "</TotMedcrTaxCashWagesAddnlWhAmt>")


        'Cambio XML2021 de MedicareTaxWAmt44 (04/2020) De AddnlMedicareTaxWithholdingAmt (03/2021)
        b = frm.un57.Value
        If Val(b) > 0 Then W1.WriteLine("<AddnlMedicareTaxWithholdingAmt>" & b & "</AddnlMedicareTaxWithholdingAmt>")

        'Cambio XML2021, Deje de reportar el un29 : Federal Income Tax Withheld From Wages reported on Form w-2,1

        'Cambio XML2021, la asignacion a b no esta correcta
        b = "0"
        ' This element is always written with the text "0"; no form field feeds it.
        W1.WriteLine("<FederalIncomeTaxWithheldAmt>" & b & "</FederalIncomeTaxWithheldAmt>")


        b = frm.un34.Value
        If Val(b) > 0 Then W1.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & b & "</TotalTaxBeforeAdjustmentAmt>")

        '    <CurrentYearAdjustmentAmt>37</CurrentYearAdjustmentAmt>
        b = frm.un35.Value
        If Val(b) <> 0 Then W1.WriteLine("<CurrentYearAdjustmentAmt>" & b & "</CurrentYearAdjustmentAmt>")

        '    <TotalTaxAfterAdjustmentAmt>381</TotalTaxAfterAdjustmentAmt>
        b = frm.un36.Value
        If Val(b) > 0 Then W1.WriteLine("<TotalTaxAfterAdjustmentAmt>" & b & "</TotalTaxAfterAdjustmentAmt>")

        'Cambio XML2021 PayrollTaxCreditAmt debe ser 0.00
        b = 0
        ' Always written as 0, whatever the form holds.
        W1.WriteLine("<PayrollTaxCreditAmt>" & b & "</PayrollTaxCreditAmt>")


        b = frm.un65.Value
        If Val(b) > 0 Then W1.WriteLine("<TotalTaxAmt>" & b & "</TotalTaxAmt>")

        '    <TotalTaxDepositAmt>0</TotalTaxDepositAmt>

        b = frm.un37.Value
        If Val(b) > 0 Then W1.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")

        ' A positive balance due takes priority. The overpayment group is considered only when
        ' un38 is not positive, and when both amounts are zero or less, neither element is
        ' written. rbA1 and rbA2 choose between applying the overpayment and refunding it.
        b = frm.un38.Value
        If Val(b) > 0 Then
            W1.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        Else
            b = frm.un39.Value
            If Val(b) > 0 Then
                W1.WriteLine("<OverpaymentGrp>")
                W1.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
                If frm.rbA1.Checked Then W1.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
                If frm.rbA2.Checked Then W1.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
                W1.WriteLine("</OverpaymentGrp>")
            End If
        End If

1400:
        ' When un34 is below 2500, no depositor indicator or monthly detail is written and the
        ' code jumps straight to closing IRS943. This happens even if ck5 is checked.
        If frm.un34.Value < 2500 Then GoTo Finalsolo
        If (frm.ck5.Checked = True) Then
            ' referenceDocumentId "B" points to the second document counted in documentCnt.
            W1.WriteLine("<SemiweeklyScheduleDepositorInd referenceDocumentId=""B"">X</SemiweeklyScheduleDepositorInd>")
        Else
            '---Urgente efile 13 de marzo de 2023----
            'Reporte Mensual cuando no es semiweekly pero cae en los montos limite
            valcal13 = 0
            W1.WriteLine("<MonthlyScheduleDepositorInd>X</MonthlyScheduleDepositorInd>")
            ' un41 through un52 hold January through December in order. Only months with a
            ' positive amount get a group, and only those amounts are added to the total. For
            ' example, January 1200, February 0 and March 1300 give two groups and a total of
            ' 2500.
            b = frm.un41.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>JANUARY</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un42.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>FEBRUARY</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un43.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>MARCH</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un44.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>APRIL</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un45.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>MAY</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un46.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>JUNE</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un47.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>JULY</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un48.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>AUGUST</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un49.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>SEPTEMBER</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un50.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>OCTOBER</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un51.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>NOVEMBER</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            b = frm.un52.Value
            If Val(b) > 0 Then
                W1.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                W1.WriteLine("<MonthCd>DECEMBER</MonthCd>")
                W1.WriteLine("<TaxLiabilityAmt>" & b & "</TaxLiabilityAmt>")
                W1.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                valcal13 += Val(b)
            End If

            ' The total is the sum of the Val results, so it is written in the form a Double
            ' converts to text. For example, 1200.5 plus 1300 is written as 2500.5.
            b = valcal13

            W1.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
        End If
Finalsolo:
1500:
        W1.WriteLine("</IRS943>")
        ' Closing W1 flushes its buffered text and releases the file. Create943A and the
        ' AppendText call both run after this point, and the file must be released before it can
        ' be reopened for writing.
        W1.Close()

        If frm.ck5.Checked Then
            Create943A(frm)
        End If

        ' Reopens the same file in append mode, so the closing tags land after IRS943 and after
        ' anything written to the file between the two passes.
        Dim W2 As IO.StreamWriter = IO.File.AppendText(FileToSave)

        W2.WriteLine("</ReturnData>")
        W2.WriteLine("</Return>")
        W2.Close()

        ' The status label changes only once the closing tags have been written and the file is
        ' closed. Refresh repaints the form at once, so the change shows without waiting for the
        ' next paint.
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()

    End Sub

#End Region

End Module
