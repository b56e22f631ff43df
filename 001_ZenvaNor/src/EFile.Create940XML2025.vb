Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Text.RegularExpressions

Partial Module EFile


    ''' <summary>
    ''' Builds the whole return in one pass over the form. Each amount is included only when it is
    ''' above zero, and the label update at the end tells the user the file is finished.
    ''' </summary>
    Public Sub Create940XML2025(frm As Contribuciones940)
        Dim strNomPers As String = ""


        frm.UseWaitCursor = True


        XMLFile = "\submission.xml"

        ' FileToSave is module-level because Create940IRSPayment appends to the same path.
        FileToSave = ETransDir & XMLFile

        ' Removes any earlier submission file. Any failure, such as the file not existing, is
        ' ignored, and the writer below overwrites the file anyway.
        Try
            Kill(FileToSave)
        Catch ex As Exception
        End Try

        ' Opening with append False starts a new file each run. The writer's default UTF-8
        ' encoding matches the declaration written next.
        Dim fnumXML1 As New System.IO.StreamWriter(FileToSave, False)
        c = "<?xml version=" & Chr(34) & "1.0" & Chr(34) & " encoding=" & Chr(34) & "UTF-8" & Chr(34) & "?>"
        fnumXML1.WriteLine(c)

        ' ib carries the returnVersion attribute of the root element.
        ib = "2025v4.0"

        c = "<Return xmlns=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & " returnVersion=" & Chr(34) & ib & Chr(34) & " xmlns:xsd=" & Chr(34) & "http://www.w3.org/2001/XMLSchema" & Chr(34) & " xmlns:efile=" & Chr(34) & "http://www.irs.gov/efile" & Chr(34) & ">"
        fnumXML1.WriteLine(c)

        c = "<ReturnHeader binaryAttachmentCnt=" & Chr(34) & "0" & Chr(34) & ">"
        fnumXML1.WriteLine(c)

        c = "<ReturnTypeCd>940</ReturnTypeCd>"
        fnumXML1.WriteLine(c)

        ' The timestamp is taken in UTC and the Z is written literally, so 14:05:09 UTC becomes
        ' T14:05:09Z.
        Dim dtNow As DateTime = DateTime.UtcNow
        Dim isoDate As String = dtNow.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & isoDate & "</ReturnTs>"
        fnumXML1.WriteLine(c)

        c = "<SoftwareId>" & "SOFTWARE_ID" & "</SoftwareId>"
        fnumXML1.WriteLine(c)

        c = "<MultSoftwarePackagesUsedInd>" & "false" & "</MultSoftwarePackagesUsedInd>"
        fnumXML1.WriteLine(c)

        fnumXML1.WriteLine("<AdditionalFilerInformation>")
        fnumXML1.WriteLine("<AtSubmissionFilingGrp>")

        fnumXML1.WriteLine("<RefundProductElectionInd>false</RefundProductElectionInd>")
        fnumXML1.WriteLine("<RefundDisbursementGrp>")
        fnumXML1.WriteLine("<RefundDisbursementCd>0</RefundDisbursementCd>")
        fnumXML1.WriteLine("</RefundDisbursementGrp>")
        fnumXML1.WriteLine("</AtSubmissionFilingGrp>")
        fnumXML1.WriteLine("</AdditionalFilerInformation>")

        fnumXML1.WriteLine("<FilingSecurityInformation>")
        fnumXML1.WriteLine("<IPAddress>")
        fnumXML1.WriteLine("<IPv4AddressTxt>203.0.113.24</IPv4AddressTxt>")
        fnumXML1.WriteLine("</IPAddress>")

        fnumXML1.WriteLine("<TotalPreparationSubmissionTs>600</TotalPreparationSubmissionTs>")
        fnumXML1.WriteLine("<TotActiveTimePrepSubmissionTs>600</TotActiveTimePrepSubmissionTs>")
        fnumXML1.WriteLine("<AuthenticationReviewCd>0</AuthenticationReviewCd>")
        fnumXML1.WriteLine("<VendorControlNum>" & "0000000000008060" & "</VendorControlNum>")
        fnumXML1.WriteLine("<AuthenticationReviewTxt>NONE</AuthenticationReviewTxt>")

        ' One device ID is reported as both the creation device and the filing device.
        Dim sDeviceID As String = GetComputerInfo.GetDeviceID("")
        fnumXML1.WriteLine("<AtSubmissionCreationDeviceId>" & sDeviceID & "</AtSubmissionCreationDeviceId>")
        fnumXML1.WriteLine("<AtSubmissionFilingDeviceId>" & sDeviceID & "</AtSubmissionFilingDeviceId>")

        fnumXML1.WriteLine("</FilingSecurityInformation>")

        fnumXML1.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")

        fnumXML1.WriteLine("<Filer>")

        ' Si FlagM = 1, se ponen 2 ceros al inicio, para tener 9 digitos.
        c = SysDatos.sNumPatSS
        ' For example, "121234567" keeps characters 3 to 9, "1234567", and becomes "001234567",
        ' which is still nine digits.
        If FlagM = 1 Then c = "00" & Mid(c, 3, 7)

        fnumXML1.WriteLine("<EIN>" & c & "</EIN>")

        ' When sTipoEnt is 1, the owner text in tbDuenoRep is the business name, sNombrePat is the
        ' trade name, and the name control comes from valor3. Otherwise sNombrePat serves as both
        ' the business name and the source of the name control. Before each name or address is
        ' written, c passes through EFileCharRelease.
        If SysDatos.sTipoEnt = 1 Then
            valor1 = ""
            valor = ""

            fnumXML1.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            EFileCharRelease()
            valor1 = c


            fnumXML1.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            fnumXML1.WriteLine("</BusinessName>")

            c = SysDatos.sNombrePat
            EFileCharRelease()
            If c <> "" Then
                fnumXML1.WriteLine("<TradeName>")

                fnumXML1.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                fnumXML1.WriteLine("</TradeName>")
                ParseNombrePropio2()
                c = ChangeChar(valor3, " ", "")
                ' Spaces are removed before taking four characters, so a valor3 of "DE LA ROSA"
                ' gives "DELA".
                valor = Mid(c, 1, 4)
            End If

        Else
            valor1 = ""

            fnumXML1.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            If c <> "" Then
                EFileCharRelease()
                valor1 = c

                fnumXML1.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                fnumXML1.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If

            fnumXML1.WriteLine("</BusinessName>")

            c = SysDatos.sNombrePat
            EFileCharRelease()

            c = ChangeChar(c, " ", "")
            ' The name control is the first four non-space characters, so "ACME CORP" gives
            ' "ACME". A shorter name yields fewer characters.
            valor = Mid(c, 1, 4)

        End If

        fnumXML1.WriteLine("<BusinessNameControlTxt>" & valor & "</BusinessNameControlTxt>")

        'Address
        fnumXML1.WriteLine("<USAddress>")

        c = Trim(SysDatos.sDir1P & " " & Trim(SysDatos.sDir2P))
        EFileCharRelease()
        If c.Length > 35 Then c = c.Substring(0, 35)
        fnumXML1.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")

        fnumXML1.WriteLine("<CityNm>" & SysDatos.sCiudadP & "</CityNm>")

        ' sPaisP is sent as the state code here and again as FUTAStateCd.
        fnumXML1.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")

        fnumXML1.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")

        fnumXML1.WriteLine("</USAddress>")

        fnumXML1.WriteLine("</Filer>")

        fnumXML1.WriteLine("<OriginatorGrp>")

        fnumXML1.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")

        c = "ERO"


        fnumXML1.WriteLine("<OriginatorTypeCd>" & c & "</OriginatorTypeCd>")

        fnumXML1.WriteLine("</OriginatorGrp>")

        ' After this comparison, b1 always ends up as the form's mPerPin text, trimmed whenever it
        ' differed from DatosPrep.EspReg.
        b1 = Trim(DatosPrep.EspReg)
        If b1 <> frm.mPerPin.Text Then b1 = Trim(frm.mPerPin.Text)

        ' The signature date uses local time, unlike the UTC ReturnTs above.
        Dim fecha As String = DateTime.Now.ToString("yyyy-MM-dd")

        fnumXML1.WriteLine("<PractitionerPINGrp>")
        fnumXML1.WriteLine("<PINEnteredByCd>" & "TAXPAYER" & "</PINEnteredByCd>")
        fnumXML1.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")

        ' rbF1 signs with the contact person and their position, and rbF2 with the owner and their
        ' title. If neither is checked, both elements are written empty.
        If frm.rbF1.Checked = True Then strNomPers = Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked = True Then strNomPers = Trim(frm.tbDuenoRep.Text)


        fnumXML1.WriteLine("<TaxpayerNm>" & System.Security.SecurityElement.Escape(strNomPers) & "</TaxpayerNm>")

        If frm.rbF1.Checked = True Then strNomPers = Trim(frm.tbPerPos.Text)
        If frm.rbF2.Checked = True Then strNomPers = Trim(frm.tbDuenoTit.Text)

        fnumXML1.WriteLine("<Title>" & System.Security.SecurityElement.Escape(strNomPers) & "</Title>")
        fnumXML1.WriteLine("<TaxpayerSignatureDt>" & fecha & "</TaxpayerSignatureDt>")


        fnumXML1.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")

        'PractitionerPIN
        fnumXML1.WriteLine("<PractitionerPIN>" & Trim(frm.tbNumPPin.Text) & "</PractitionerPIN>")

        fnumXML1.WriteLine("<JuratDisclosureCd>" & "PRACTITIONER PIN" & "</JuratDisclosureCd>")



        fnumXML1.WriteLine("</PractitionerPINGrp>")

        'IRSResponsiblePrtyInfoCurrInd

        fnumXML1.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")

        'DiscussWithThirdPartyInd
        'The taxpayer gives their authority to the IRS to discuss
        'the tax return with a person other than the authorized ERO or paid preparer who signed the tax return. 
        If frm.ck8.Checked = True And frm.tbPerCont.Text <> "" Then
            ' The designee group is written only when ck8 is checked and a contact name exists.
            ' Its PIN reuses mPerPin, the same value sent as TaxpayerPIN.
            fnumXML1.WriteLine("<DiscussWithThirdPartyYesGrp>")

            fnumXML1.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")

            fnumXML1.WriteLine("<ThirdPartyDesigneeNm>" & System.Security.SecurityElement.Escape(Trim(frm.tbPerCont.Text)) & "</ThirdPartyDesigneeNm>")
            fnumXML1.WriteLine("<ThirdPartyDesigneePhoneNum>" & Trim(frm.mTelPCont.Text) & "</ThirdPartyDesigneePhoneNum>")
            fnumXML1.WriteLine("<ThirdPartyDesigneePIN>" & Trim(frm.mPerPin.Text) & "</ThirdPartyDesigneePIN>")

            fnumXML1.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            fnumXML1.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        fnumXML1.WriteLine("</ReturnHeader>")

        ' The document count is 1 for IRS940, plus 1 for the IRSPayment document added when ck11
        ' is checked.
        b = 1
        If frm.ck11.Checked = True Then b = b + 1
        c = "documentCnt=" & Chr(34) & b & Chr(34)

        fnumXML1.WriteLine("<ReturnData " & c & ">")

        ' The documentId "A" identifies this document; the payment document uses "B".
        fnumXML1.WriteLine("<IRS940 documentName=" & Chr(34) & "IRS940" & Chr(34) & " documentId=" & Chr(34) & "A" & Chr(34) & ">")

        If frm.ck2.Checked = True Then fnumXML1.WriteLine("<SuccessorEmployerInd>" & "X" & "</SuccessorEmployerInd>")
        If frm.ck3.Checked = True Then fnumXML1.WriteLine("<NoPaymentsToEmployeesInd>" & "X" & "</NoPaymentsToEmployeesInd>")
        If frm.ck4.Checked = True Then fnumXML1.WriteLine("<FutureFilingNotRequiredInd>" & "X" & "</FutureFilingNotRequiredInd>")

        b1 = SysDatos.sPaisP

        fnumXML1.WriteLine("<FUTAStateCd>" & b1 & "</FUTAStateCd>")

        ' Val treats blank or non-numeric text as 0, so zero, negative and empty amounts are left
        ' out.
        b = frm.un12.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<WagesAmt>" & b & "</WagesAmt>")

        b = frm.un13.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<WagesOverLimitAmt>" & b & "</WagesOverLimitAmt>")

        ' un13 feeds both WagesOverLimitAmt and TotalExemptWagesAmt, just as un15 feeds both the
        ' before- and after-adjustment tax.
        b = frm.un13.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<TotalExemptWagesAmt>" & b & "</TotalExemptWagesAmt>")

        b = frm.un14.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<TotalTaxableWagesAmt>" & b & "</TotalTaxableWagesAmt>")

        b = frm.un15.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<FUTATaxBeforeAdjustmentAmt>" & b & "</FUTATaxBeforeAdjustmentAmt>")

        b = frm.un15.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<FUTATaxAfterAdjustmentAmt>" & b & "</FUTATaxAfterAdjustmentAmt>")

        b = frm.un09.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")

        b = frm.un10.Value
        If Val(b) > 0 Then fnumXML1.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")

        b = frm.un11.Value
        ' The overpayment group appears only for a positive un11. The apply-to-next-return flag
        ' (ck6) and the refund flag (ck7) are written independently of each other.
        If Val(b) > 0 Then
            fnumXML1.WriteLine("<OverpaymentGrp>")
            fnumXML1.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            If frm.ck6.Checked = True Then fnumXML1.WriteLine("<ApplyOverpaymentNextReturnInd>" & "X" & "</ApplyOverpaymentNextReturnInd>")
            If frm.ck7.Checked = True Then fnumXML1.WriteLine("<RefundOverpaymentInd>" & "X" & "</RefundOverpaymentInd>")
            fnumXML1.WriteLine("</OverpaymentGrp>")
        End If


        ' Quarterly liabilities are listed only when the tax exceeds 500, so 500.00 omits them and
        ' 500.01 includes them.
        If frm.un15.Value > 500 Then

            b = frm.un17.Value
            If Val(b) > 0 Then fnumXML1.WriteLine("<FirstQuarterTaxLiabilityAmt>" & b & "</FirstQuarterTaxLiabilityAmt>")

            b = frm.un18.Value
            If Val(b) > 0 Then fnumXML1.WriteLine("<SecondQuarterTaxLiabilityAmt>" & b & "</SecondQuarterTaxLiabilityAmt>")

            b = frm.un19.Value
            If Val(b) > 0 Then fnumXML1.WriteLine("<ThirdQuarterTaxLiabilityAmt>" & b & "</ThirdQuarterTaxLiabilityAmt>")

            b = frm.un20.Value
            If Val(b) > 0 Then fnumXML1.WriteLine("<FourthQuarterTaxLiabilityAmt>" & b & "</FourthQuarterTaxLiabilityAmt>")

            b = frm.un21.Value
            If Val(b) > 0 Then fnumXML1.WriteLine("<TotalTaxLiabilityAmt>" & b & "</TotalTaxLiabilityAmt>")
        End If


        fnumXML1.WriteLine("</IRS940>")

        ' The writer must be closed here, because the payment routine and the closing step below
        ' each open FileToSave again for append.
        fnumXML1.Close()

        If frm.ck11.Checked = True Then Create940IRSPayment(frm)

        ' The root elements are closed only after the optional payment document has been written
        ' inside ReturnData.
        Dim fnumXML As StreamWriter = File.AppendText(FileToSave)

        fnumXML.WriteLine("</ReturnData>")
        fnumXML.WriteLine("</Return>")
        fnumXML.Close()

        ' The red "Completado" label tells the user the file is ready.
        frm.LabelEspera4.ForeColor = Color.Red
        frm.LabelEspera4.Text = "Completado"
        frm.Refresh()
    End Sub

    ''' <summary>
    ''' Appends the IRSPayment document to FileToSave. It needs the main writer already closed and
    ''' leaves the closing tags to its caller.
    ''' </summary>
    Public Sub Create940IRSPayment(frm As Contribuciones940)

        ' The phone comes from the contact when rbF1 is checked, otherwise from the owner.
        Dim telCont As String = If(frm.rbF1.Checked, frm.mTelPCont.Text, frm.mDuenoTel.Text)

        ' Strips everything but digits, so "(787) 555-0100" becomes "7875550100".
        telCont = Regex.Replace(telCont, "[^0-9]", "")

        ' When the phone is not exactly 10 digits, this sets answer to 162, shows the message, and
        ' returns before opening the file, so no payment document is written.
        If telCont.Length <> 10 Then
            answer = 162
            RenvoDor.Show("El teléfono del contribuyente debe contener 10 dígitos.", MsgBoxStyle.OkOnly, "Atención")
            Return
        End If

        Dim fnumXML As StreamWriter = File.AppendText(FileToSave)

        f = "B"

        fnumXML.WriteLine("<IRSPayment documentId=" & Chr(34) & f & Chr(34) & ">")

        b = frm.tbRuta.Text
        fnumXML.WriteLine("<RoutingTransitNum>" & b & "</RoutingTransitNum>")

        'BankAccountNum

        b = frm.tbBanco.Text
        fnumXML.WriteLine("<BankAccountNum>" & b & "</BankAccountNum>")

        'BankAccountTypeCd

        b = 1
        ' The account type code is 1 unless rb2 is checked, which gives 2.
        If frm.rb2.Checked = True Then b = 2

        fnumXML.WriteLine("<BankAccountTypeCd>" & b & "</BankAccountTypeCd>")

        'PaymentAmt

        Dim decValor As Decimal = Convert.ToDecimal(frm.un76.Value)
        ' The invariant culture always uses a period, so 1234.5 is written as "1234.50" even on a
        ' comma-decimal system.
        fnumXML.WriteLine("<PaymentAmt>" & decValor.ToString("0.00", System.Globalization.CultureInfo.InvariantCulture) & "</PaymentAmt>")


        'RequestedPaymentDt
        If Mid(frm.mFecPago.Text, 1, 2) <> "" Then
            ' A date typed in mFecPago goes through FechaInvertEp and then FechaSetGuion. When its
            ' first two characters are blank, today's local date is used as yyyy-MM-dd.
            b = frm.mFecPago.Text
            c = FechaInvertEp(b)
            c = FechaSetGuion(c)
        Else
            c = Format(Today, "yyyy-MM-dd")
        End If


        fnumXML.WriteLine("<RequestedPaymentDt>" & c & "</RequestedPaymentDt>")

        'TaxpayerDaytimePhoneNum
        fnumXML.WriteLine("<TaxpayerDaytimePhoneNum>" & telCont & "</TaxpayerDaytimePhoneNum>")

        ' Closes the payment document; ReturnData stays open for the caller to close.
        fnumXML.WriteLine("</IRSPayment>")

        fnumXML.Close()
    End Sub
End Module
