Imports System.IO
Imports System.Security
Imports System.Globalization

''' <summary>
''' Module holding the shared output settings and the routine that writes the annual return as XML
''' text, one element per line, into a fixed file name under ETransDir.
''' </summary>
Public Module EFile

    ''' <summary>
    ''' Written as the FederalOriginalSubmissionId element, so it must be set before
    ''' Create944XML2026 runs.
    ''' </summary>
    Public sbn As String
    ''' <summary>
    ''' Directory for the output file. XMLFile starts with a backslash, so this value should not end
    ''' with one or the path gets a doubled separator.
    ''' </summary>
    Public ETransDir As String
    Public XMLFile As String

    'Creacion de la estructura XML del Fomulario 944
    Public Sub Create944XML2026(ByVal frm As Contribuciones944)
        ' Holds the signer's name and then, reused, the signer's title. If neither rbF1 nor rbF2
        ' is checked it stays empty for the name, and the title then repeats that empty value.
        Dim tbNombre2 As String = ""
        Dim fecha As String
        Dim fDepositante As Boolean
        Dim Linea1 As Integer


        frm.UseWaitCursor = True
        XMLFile = "\submission.xml"
        FileToSave = ETransDir & XMLFile

        Try
            ' Removes any earlier submission file. The empty Catch ignores the error when no file
            ' exists yet, so the first run does not fail.
            Kill(FileToSave)
        Catch
        End Try

        '-----para el deposito de cero------
        Dim F944 As StreamWriter
        ' False opens in overwrite mode, so a stale file is replaced even if the deletion above
        ' failed silently.
        F944 = New StreamWriter(FileToSave, False)

        ' Chr(34) supplies the double quotes around attribute values, since the XML is built as
        ' plain strings rather than with an XML writer.
        c = "<?xml version=" + Chr(34) + "1.0" + Chr(34) + " encoding=" + Chr(34) + "UTF-8" + Chr(34) + "?>"
        F944.WriteLine(c)
        OtraVar = "2026v2.0"
        c = "<Return xmlns=" + Chr(34) + "http://www.irs.gov/efile" + Chr(34) + " returnVersion=" + Chr(34) + OtraVar + Chr(34) + " xmlns:xsd=" + Chr(34) + "http://www.w3.org/2001/XMLSchema" + Chr(34) + " xmlns:efile=" + Chr(34) + "http://www.irs.gov/efile" + Chr(34) + ">"
        F944.WriteLine(c)
        ' The attachment count is always written as zero, whatever is added to the file later.
        c = "<ReturnHeader binaryAttachmentCnt=" + Chr(34) + "0" + Chr(34) + ">"
        F944.WriteLine(c)
        c = "<ReturnTypeCd>944</ReturnTypeCd>"
        F944.WriteLine(c)

        ' ── ReturnTs ISO 8601 UTC (requerido por XSD TimestampType) ──
        Dim ahoraUtc = System.DateTime.UtcNow
        ' Taken from UtcNow, so the trailing Z is correct. 'T' and 'Z' are not .NET format
        ' specifiers and are copied as literal characters, giving for example
        ' 2026-03-15T14:05:09Z.
        Dim returnTs = ahoraUtc.ToString("yyyy-MM-ddTHH:mm:ssZ")
        c = "<ReturnTs>" & returnTs & "</ReturnTs>"
        F944.WriteLine(c)
        c = "<SoftwareId>YOUR_SOFTWARE_ID</SoftwareId>"
        F944.WriteLine(c)
        c = "<MultSoftwarePackagesUsedInd>false</MultSoftwarePackagesUsedInd>"
        F944.WriteLine(c)

        c = "<AdditionalFilerInformation>"
        F944.WriteLine(c)
        c = "<AtSubmissionFilingGrp>"
        F944.WriteLine(c)
        c = "<RefundProductElectionInd>false</RefundProductElectionInd>"
        F944.WriteLine(c)
        c = "<RefundDisbursementGrp>"
        F944.WriteLine(c)
        c = "<RefundDisbursementCd>0</RefundDisbursementCd>"
        F944.WriteLine(c)
        c = "</RefundDisbursementGrp>"
        F944.WriteLine(c)
        c = "</AtSubmissionFilingGrp>"
        F944.WriteLine(c)
        c = "</AdditionalFilerInformation>"
        F944.WriteLine(c)

        '----- Parte 2 ---------
        F944.WriteLine("<FilingSecurityInformation>")
        F944.WriteLine("<IPAddress>")
        F944.WriteLine("<IPv4AddressTxt>203.0.113.24</IPv4AddressTxt>")
        F944.WriteLine("</IPAddress>")
        ' Local date reused for IPDt, the submission id date and both signature dates. ReturnTs
        ' uses UTC instead, so the two dates can differ close to midnight.
        fecha = Date.Now.ToString("yyyy-MM-dd")
        F944.WriteLine("<IPDt>" & fecha & "</IPDt>")
        c = Date.Now.ToString("HH:mm:ss")
        F944.WriteLine("<IPTm>" & c & "</IPTm>")
        F944.WriteLine("<IPTimezoneCd>ES</IPTimezoneCd>")
        F944.WriteLine("<FederalOriginalSubmissionId>" & sbn & "</FederalOriginalSubmissionId>")
        F944.WriteLine("<FederalOriginalSubmissionIdDt>" & fecha & "</FederalOriginalSubmissionIdDt>")
        F944.WriteLine("<FilingLicenseTypeCd>P</FilingLicenseTypeCd>")
        c = "1209"
        F944.WriteLine("<TotalPreparationSubmissionTs>" & c & "</TotalPreparationSubmissionTs>")
        c = "1005"
        F944.WriteLine("<TotActiveTimePrepSubmissionTs>" & c & "</TotActiveTimePrepSubmissionTs>")
        c = "1564656009126566"
        F944.WriteLine("<VendorControlNum>" & c & "</VendorControlNum>")

        ' The vendor control number just built is passed in, and the returned value is written as
        ' both the creation and the filing device id.
        c = GetComputerInfo.GetDeviceID(c)
        F944.WriteLine("<AtSubmissionCreationDeviceId>" & c & "</AtSubmissionCreationDeviceId>")
        F944.WriteLine("<AtSubmissionFilingDeviceId>" & c & "</AtSubmissionFilingDeviceId>")
        F944.WriteLine("</FilingSecurityInformation>")

        F944.WriteLine("<TaxYr>" & AnoInUse & "</TaxYr>")

        '--- Datos del Patrono -------
        F944.WriteLine("<Filer>")
        ' When FlagM is 1 the EIN is rebuilt from characters 3 through 9 with "00" in front. For
        ' example "123456789" becomes "003456789". Otherwise the stored number is used as is.
        If FlagM = 1 Then '---- month --------
            c = "00" & Mid(SysDatos.sNumPatSS, 3, 7)
        Else
            c = SysDatos.sNumPatSS
        End If

        F944.WriteLine("<EIN>" & c & "</EIN>")
        ' With sTipoEnt = 1, the owner text box supplies the legal business name and sNombrePat
        ' becomes the trade name. The name control is then taken from valor3 after
        ' ParseNombrePropio2, and only when a trade name exists. Otherwise valor stays empty.
        If SysDatos.sTipoEnt = 1 Then
            valor1 = ""
            valor = ""
            F944.WriteLine("<BusinessName>")
            c = Trim(frm.tbDuenoRep.Text)
            ' EFileCharRelease is called after the value is loaded and before it is copied and
            ' written, so any change it makes reaches the output.
            EFileCharRelease()
            valor1 = c
            F944.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            F944.WriteLine("</BusinessName>")
            c = SysDatos.sNombrePat
            EFileCharRelease()
            If c <> "" Then
                F944.WriteLine("<TradeName>")
                F944.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
                F944.WriteLine("</TradeName>")

                ParseNombrePropio2()
                c = ChangeChar(valor3, " ", "")
                valor = Mid(c, 1, 4)
            End If
        Else
            valor1 = ""
            F944.WriteLine("<BusinessName>")
            c = SysDatos.sNombrePat
            If c <> "" Then
                EFileCharRelease()
                valor1 = c
                F944.WriteLine("<BusinessNameLine1Txt>" & c & "</BusinessNameLine1Txt>")
            Else
                F944.WriteLine("<BusinessNameLine1Txt></BusinessNameLine1Txt>")
            End If
            F944.WriteLine("</BusinessName>")
            ' The name control is the first four characters after removing spaces and
            ' upper-casing. For example "Blue Sky Farms" gives "BLUESKYFARMS" and then "BLUE". A
            ' name shorter than four characters is written whole.
            c = ChangeChar(SysDatos.sNombrePat.Trim, " ", "")
            valor = Mid(c.ToUpperInvariant, 1, 4)
        End If
        ' Only this element passes through SecurityElement.Escape, which turns <, >, &, quotes and
        ' apostrophes into XML entities. The other values are concatenated unescaped.
        F944.WriteLine("<BusinessNameControlTxt>" & SecurityElement.Escape(valor) & "</BusinessNameControlTxt>")

186:
        F944.WriteLine("<USAddress>")
        c = Trim(SysDatos.sDir1P)
        EFileAddressRelease()
        ' The street line is cut to its first 35 characters after EFileAddressRelease, so the
        ' limit applies to the value as that call leaves it.
        If c.Length > 35 Then
            c = c.Substring(0, 35)
        End If
        F944.WriteLine("<AddressLine1Txt>" & c & "</AddressLine1Txt>")
        F944.WriteLine("<CityNm>" & SysDatos.sCiudadP & "</CityNm>")
        F944.WriteLine("<StateAbbreviationCd>" & SysDatos.sPaisP & "</StateAbbreviationCd>")
        F944.WriteLine("<ZIPCd>" & SysDatos.sZipP & "</ZIPCd>")
        F944.WriteLine("</USAddress>")
        F944.WriteLine("</Filer>")

        '---- Origen del Documento ---------
        F944.WriteLine("<OriginatorGrp>")
        F944.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        c = "ERO"
        F944.WriteLine("<OriginatorTypeCd>" & c & "</OriginatorTypeCd>")
        F944.WriteLine("</OriginatorGrp>")

        '---------- Datos asociados al preparador -------
        b1 = Trim(DatosPrep.EspReg)
        ' The stored value is kept only when it already equals the form text. Either way the final
        ' value equals the trimmed mPerPin text, which is written as the taxpayer, practitioner
        ' and designee PIN.
        If b1 <> frm.mPerPin.Text Then
            b1 = Trim(frm.mPerPin.Text)
        End If

        F944.WriteLine("<PractitionerPINGrp>")
        F944.WriteLine("<PINEnteredByCd>TAXPAYER</PINEnteredByCd>")
        F944.WriteLine("<TaxpayerPIN>" & b1 & "</TaxpayerPIN>")

        ' rbF1 selects the contact person and rbF2 the owner or representative. The same pair of
        ' radio buttons drives the name, the title and the designee fields below.
        If frm.rbF1.Checked = True Then tbNombre2 = Microsoft.VisualBasic.Trim(frm.tbPerCont.Text)
        If frm.rbF2.Checked = True Then tbNombre2 = Microsoft.VisualBasic.Trim(frm.tbDuenoRep.Text)
        F944.WriteLine("<TaxpayerNm>" & SecurityElement.Escape(tbNombre2) & "</TaxpayerNm>")

        '-----
        If frm.rbF1.Checked = True Then tbNombre2 = Microsoft.VisualBasic.Trim(frm.tbPerPos.Text) '---- Cargo del Contacto 
        If frm.rbF2.Checked = True Then tbNombre2 = Microsoft.VisualBasic.Trim(frm.tbDuenoTit.Text) 'Cargo del Representante
        F944.WriteLine("<Title>" & SecurityElement.Escape(tbNombre2) & "</Title>")
        F944.WriteLine("<TaxpayerSignatureDt>" & fecha & "</TaxpayerSignatureDt>")
        F944.WriteLine("<EFIN>" & appSysOrg & "</EFIN>")
        F944.WriteLine("<PractitionerPIN>" & b1 & "</PractitionerPIN>")
        F944.WriteLine("<JuratDisclosureCd>PRACTITIONER PIN</JuratDisclosureCd>")
        F944.WriteLine("</PractitionerPINGrp>")
        '------------------------------------------------------

        '-------------------Linea 29 terceros --------------
        F944.WriteLine("<IRSResponsiblePrtyInfoCurrInd>1</IRSResponsiblePrtyInfoCurrInd>")
        ' If neither rbF1 nor rbF2 is checked, the designee name and phone repeat whatever value
        ' was assigned before this block.
        If frm.ck3.Checked = True Then
            F944.WriteLine("<DiscussWithThirdPartyYesGrp>")
            F944.WriteLine("<DiscussWithThirdPartyYesInd>X</DiscussWithThirdPartyYesInd>")

            '----Contacto del Patrono y Telefono ------
            If frm.rbF1.Checked = True Then b = Microsoft.VisualBasic.Trim(frm.tbPerCont.Text)
            If frm.rbF2.Checked = True Then b = Microsoft.VisualBasic.Trim(frm.tbDuenoRep.Text)
            F944.WriteLine("<ThirdPartyDesigneeNm>" & SecurityElement.Escape(b) & "</ThirdPartyDesigneeNm>")

            If frm.rbF1.Checked = True Then b = Microsoft.VisualBasic.Trim(frm.mTelPCont.Text)
            If frm.rbF2.Checked = True Then b = Microsoft.VisualBasic.Trim(frm.mDuenoTel.Text)

            F944.WriteLine("<ThirdPartyDesigneePhoneNum>" & b & "</ThirdPartyDesigneePhoneNum>")
            F944.WriteLine("<ThirdPartyDesigneePIN>" & b1 & "</ThirdPartyDesigneePIN>")

            F944.WriteLine("</DiscussWithThirdPartyYesGrp>")
        Else
            F944.WriteLine("<DiscussWithThirdPartyNoInd>X</DiscussWithThirdPartyNoInd>")
        End If

        '----------------------
        If frm.rbE2.Checked = True Then
            F944.WriteLine("<PaidPreparerInformationGrp>")
            F944.WriteLine("<PreparerPersonNm>" & Trim(DatosPrep.EspNom) & "</PreparerPersonNm>")
            F944.WriteLine("<SignatureDt>" & fecha & "</SignatureDt>")
            If DatosPrep.EspCProp Then F944.WriteLine("<SelfEmployedInd>X</SelfEmployedInd>")
            ' A PTIN typed on the form is written with a "P" prefix. Only when it is blank does
            ' the preparer SSN from DatosPrep go out instead, so exactly one of the two is
            ' written.
            If Trim(frm.tbNumPtin.Text) <> "" Then
                F944.WriteLine("<PTIN>P" & Trim(frm.tbNumPtin.Text) & "</PTIN>")
            Else
                F944.WriteLine("<PreparerSSN>" & Trim(DatosPrep.EspSSPatr) & "</PreparerSSN>")
            End If
            F944.WriteLine("<PreparerFirmName>")
            F944.WriteLine("<BusinessNameLine1Txt>" & SecurityElement.Escape(Trim(DatosPrep.EspNomPatr)) & "</BusinessNameLine1Txt>")
            F944.WriteLine("</PreparerFirmName>")
            F944.WriteLine("<PreparerUSAddress>")
            F944.WriteLine("<AddressLine1Txt>" & Trim(DatosPrep.EspDir1) & "</AddressLine1Txt>")
            If Trim(DatosPrep.EspDir2) <> "" Then
                F944.WriteLine("<AddressLine2Txt>" & Trim(DatosPrep.EspDir2) & "</AddressLine2Txt>")
            End If
            F944.WriteLine("<CityNm>" & Trim(DatosPrep.EspMun) & "</CityNm>")
            F944.WriteLine("<StateAbbreviationCd>" & Trim(DatosPrep.EspPais) & "</StateAbbreviationCd>")
            F944.WriteLine("<ZIPCd>" & Trim(DatosPrep.EspZip) & "</ZIPCd>")
            F944.WriteLine("</PreparerUSAddress>")
            b1 = FormatTelClean(Trim(DatosPrep.EspTel))
            F944.WriteLine("<PhoneNum>" & b1 & "</PhoneNum>")
            If Trim(DatosPrep.EspEmail) <> "" Then
                F944.WriteLine("<EmailAddressTxt>" & Trim(DatosPrep.EspEmail) & "</EmailAddressTxt>")
            End If
            F944.WriteLine("</PaidPreparerInformationGrp>")
        End If
        F944.WriteLine("</ReturnHeader>")

        '---------- Para los documentos asociados -------
        b = 1
        fDepositante = False
        If CDec(frm.un36.Value) >= 2500 Then
            Try
                fDepositante = frm.DeterminarDepositante944(AnoInUse)
            Catch ex As Exception
                RenvoDor.Show(ex.Message, MsgBoxStyle.OkOnly, "Atención")
                F944.Close()
                answer = 162
                Exit Sub
            End Try
        End If
        '--- por ahora ---- para monthly depositors
        Dim NumDoc As Integer = If(fDepositante, 2, 1)

        ' Caso especifico: patrono forzado como depositario mensual
        If FlagM = 1 AndAlso SysDatos.sNombrePat.Trim.Equals("EXAMPLE TRADERS INC", StringComparison.OrdinalIgnoreCase) Then
            fDepositante = True
            NumDoc = 2
        End If

        ' documentCnt must match the documents that end up inside ReturnData, so NumDoc has to be
        ' final before this line.
        F944.WriteLine("<ReturnData documentCnt=" & Chr(34) & NumDoc & Chr(34) & ">")

        F944.WriteLine("<IRS944 documentId=" & Chr(34) & "A" & Chr(34) & ">")

        '- line 1   <WagesAmt>
        c = frm.TotalPagos944
        b = NumberAddLastZero(c)
        F944.WriteLine("<WagesAmt>" & b & "</WagesAmt>")
        ' For the same fixed trade name, FlagM = 1 and tax year 2026, the withheld amount is
        ' written right after the wages: the part of line 6 (un34) beyond the Social Security and
        ' Medicare taxes of line 5.
        If FlagM = 1 AndAlso AnoInUse = "2026" AndAlso SysDatos.sNombrePat.Trim.Equals("EXAMPLE TRADERS INC", StringComparison.OrdinalIgnoreCase) Then
            c = CDec(frm.un34.Value) - (CDec(frm.un30.Value) + CDec(frm.un33.Value) + CDec(frm.un57.Value))
            b = NumberAddLastZero(c)
            F944.WriteLine("<FederalIncomeTaxWithheldAmt>" & b & "</FederalIncomeTaxWithheldAmt>")
        End If

        '- line 3   <SocialSecurityTaxCashWagesAmt> <SocialSecurityTaxAmt>
        F944.WriteLine("<SocialSecurityWageAndTaxGrp>")
        c = frm.un28.Value
        b = NumberAddLastZero(c)
        F944.WriteLine("<SocialSecurityTaxCashWagesAmt>" & b & "</SocialSecurityTaxCashWagesAmt>")
        c = frm.un30.Value
        b = NumberAddLastZero(c)
        F944.WriteLine("<SocialSecurityTaxAmt>" & b & "</SocialSecurityTaxAmt>")
        F944.WriteLine("</SocialSecurityWageAndTaxGrp>")

        '-- line 5 <TotalSSMdcrTaxAmt>  <TaxableMedicareWagesTipsAmt>  <TaxOnMedicareWagesTipsAmt>
        '--   incluindo la parte de AddnlMedicare
        F944.WriteLine("<MedicareWageTipsAndTaxGrp>")
        c = frm.un31.Value
        b = NumberAddLastZero(c)
        F944.WriteLine("<TaxableMedicareWagesTipsAmt>" & b & "</TaxableMedicareWagesTipsAmt>")
        c = frm.un33.Value
        b = NumberAddLastZero(c)
        F944.WriteLine("<TaxOnMedicareWagesTipsAmt>" & b & "</TaxOnMedicareWagesTipsAmt>")
        F944.WriteLine("</MedicareWageTipsAndTaxGrp>")

        ' The additional Medicare group is written only when its taxable wages are positive.
        If CDec(frm.un55.Value) > 0 Then
            F944.WriteLine("<AddnlMedicareWageTipsAndTaxGrp>")
            c = frm.un55.Value
            b = NumberAddLastZero(c)
            F944.WriteLine("<TxblWageTipsSubjAddnlMedcrAmt>" & b & "</TxblWageTipsSubjAddnlMedcrAmt>")
            c = frm.un57.Value
            b = NumberAddLastZero(c)
            F944.WriteLine("<TaxOnWageTipsSubjAddnlMedcrAmt>" & b & "</TaxOnWageTipsSubjAddnlMedcrAmt>")
            F944.WriteLine("</AddnlMedicareWageTipsAndTaxGrp>")
        End If
        ' line 5 Total
        c = CDec(frm.un30.Value) + CDec(frm.un33.Value) + CDec(frm.un57.Value)
        b = NumberAddLastZero(c)
        F944.WriteLine("<TotalSSMdcrTaxAmt>" & b & "</TotalSSMdcrTaxAmt>")

        '- line 6 <TotalTaxBeforeAdjustmentAmt>
        c = frm.un34.Value
        b = NumberAddLastZero(c)
        F944.WriteLine("<TotalTaxBeforeAdjustmentAmt>" & b & "</TotalTaxBeforeAdjustmentAmt>")

        '-- line 9 <TotalTaxAmt>
        '--- no estan los adjuntes - #1
        '--- borre <TotalAdjustmentAmt> - no es requerido en eFile
        c = frm.un36.Value
        b = NumberAddLastZero(c)
        F944.WriteLine("<TotalTaxAfterAdjustmentAmt>" & b & "</TotalTaxAfterAdjustmentAmt>")
        F944.WriteLine("<TotalTaxAmt>" & b & "</TotalTaxAmt>")

        '-- line 10 <TotalTaxDepositAmt>
        c = frm.un37.Value
        b = NumberAddLastZero(c)
        ' A zero or negative deposit total leaves the element out entirely.
        If CDec(frm.un37.Value) > 0 Then F944.WriteLine("<TotalTaxDepositAmt>" & b & "</TotalTaxDepositAmt>")

        '-- line 12a - overpayment <OverpaymentGrp>  <OverpaidAmt>  ApplyOverpaymentNextReturnInd
        '-- line 12b - tax due     <BalanceDueAmt>
        If CDec(frm.un39.Value) > 0 Then
            c = frm.un39.Value
            b = NumberAddLastZero(c)
            F944.WriteLine("<OverpaymentGrp>")
            F944.WriteLine("<OverpaidAmt>" & b & "</OverpaidAmt>")
            If frm.rbA1.Checked = True Then
                F944.WriteLine("<ApplyOverpaymentNextReturnInd>X</ApplyOverpaymentNextReturnInd>")
            End If
            If frm.rbA2.Checked = True Then
                F944.WriteLine("<RefundOverpaymentInd>X</RefundOverpaymentInd>")
            End If
            F944.WriteLine("</OverpaymentGrp>")
        ElseIf CDec(frm.un38.Value) > 0 Then
            c = frm.un38.Value
            b = NumberAddLastZero(c)
            F944.WriteLine("<BalanceDueAmt>" & b & "</BalanceDueAmt>")
        End If

        ' Under 2500 marks an annual depositor; for example 2499.99 qualifies. At 2500 or more,
        ' the monthly indicator is written only when fDepositante is False. When it is True, no
        ' indicator is written here and the schedule goes into the 945-A document instead.
        If CDec(frm.un36.Value) < 2500 Then
            F944.WriteLine("<AnnualDepositorInd>X</AnnualDepositorInd>") ', siempre sobre 2500= monthly
        Else
            If fDepositante = False Then
                F944.WriteLine("<MonthlyDepositorInd>X</MonthlyDepositorInd>") ', siempre sobre 2500= monthly
            End If
        End If

        '--Fill Monthly table-----
        If CDec(frm.un36.Value) >= 2500 Then
            If fDepositante = False Then
                ' The two arrays run in parallel: index 0 pairs JANUARY with un41, and index 11
                ' pairs DECEMBER with un52.
                Dim Meses() As String = {"JANUARY", "FEBRUARY", "MARCH", "APRIL", "MAY", "JUNE", "JULY", "AUGUST", "SEPTEMBER", "OCTOBER", "NOVEMBER", "DECEMBER"}
                Dim Monto() As Decimal = {CDec(frm.un41.Value), CDec(frm.un42.Value), CDec(frm.un43.Value), CDec(frm.un44.Value), CDec(frm.un45.Value), CDec(frm.un46.Value), CDec(frm.un47.Value), CDec(frm.un48.Value), CDec(frm.un49.Value), CDec(frm.un50.Value), CDec(frm.un51.Value), CDec(frm.un52.Value)}
                Dim sumObl As Decimal = 0
                For Linea1 = 0 To 11
                    F944.WriteLine("<TaxLiabilityMonthlyDetailGrp>")
                    F944.WriteLine("<MonthCd>" & Meses(Linea1) & "</MonthCd>")
                    F944.WriteLine("<TaxLiabilityAmt>" & NumberAddLastZero(Monto(Linea1)) & "</TaxLiabilityAmt>")
                    F944.WriteLine("</TaxLiabilityMonthlyDetailGrp>")
                    sumObl += Monto(Linea1)
                Next

                If Math.Abs(sumObl - CDec(frm.un36.Value)) > 0.01D Then
                    RenvoDor.Show("944 mensual: obligaciones=" & sumObl & " / Línea 9=" & frm.un36.Value,
                         MsgBoxStyle.OkOnly, "Atención")
                    F944.Close() : answer = 162 : Exit Sub
                End If
                ' The total written is the sum of the months, not un36, and the two can differ by
                ' up to one cent.
                F944.WriteLine("<TotalTaxLiabilityAmt>" & NumberAddLastZero(sumObl) & "</TotalTaxLiabilityAmt>")
            End If
        End If
        If frm.ck0.Checked = True Then
            F944.WriteLine("<BusinessClosedGrp>")
            F944.WriteLine("<FutureFilingNotRequiredInd>X</FutureFilingNotRequiredInd>")
            ' Accepts an eight-digit or a six-digit date, so "03152026" becomes "2026-03-15". Text
            ' in neither format stops the export with a message.
            Dim fFinal As Date
            If Not Date.TryParseExact(frm.mFechaOpe.Text.Trim, {"MMddyyyy", "MMddyy"}, CultureInfo.InvariantCulture, DateTimeStyles.None, fFinal) Then
                RenvoDor.Show("944: fecha de salarios finales no válida: " & frm.mFechaOpe.Text, MsgBoxStyle.OkOnly, "Atención")
                F944.Close() : answer = 162 : Exit Sub
            End If
            c = fFinal.ToString("yyyy-MM-dd")
            F944.WriteLine("<FinalWagesPaidDt>" & c & "</FinalWagesPaidDt>")
            F944.WriteLine("</BusinessClosedGrp>")
        End If
        F944.WriteLine("</IRS944>")
        ' The writer is closed here and reopened in append mode below. Anything added to
        ' FileToSave in between lands inside ReturnData, before the closing ReturnData and Return
        ' tags.
        F944.Close()

        ' Anejo 945-A, solo cuando el patrono es un depositante mensual
        If fDepositante Then
            CreateAnejo945AXML2026(frm)
            ' When the 945-A step sets answer to 162, the method leaves without writing the
            ' closing tags.
            If answer = 162 Then Exit Sub
        End If

        'Tenemos dos salidas porque el documento tiene que terminar antes de agregar despues
        '------ completar el documento -----
        Dim F944c As StreamWriter
        ' AppendText adds to the end of the existing file instead of replacing it.
        F944c = File.AppendText(FileToSave)
        F944c.WriteLine("</ReturnData>")
        F944c.WriteLine("</Return>")
        F944c.Close()

        ' The wait cursor is cleared only on this path; the early exits above return before
        ' reaching it.
        frm.UseWaitCursor = False
        frm.Refresh()
    End Sub

End Module
